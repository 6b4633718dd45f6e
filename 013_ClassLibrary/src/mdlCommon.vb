Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Windows.Forms
Public Module mdlCommon
    'Constants and variables
    Private m_sLogFolder As String = System.Windows.Forms.Application.StartupPath + "\Logs"
    ''' <summary>
    ''' The file name is fixed when the module first initialises, so a process running past midnight
    ''' keeps writing to its starting day's ErrLogyyyyMMdd.txt.
    ''' </summary>
    Private m_sErrLogFileName As String = m_sLogFolder + "\ErrLog" + Format(Now, "yyyyMMdd") + ".txt"
    ''' <summary>
    ''' One writer instance is shared by every logging routine in this module.
    ''' </summary>
    Private objWriteLog As New clsWriteLog(m_sErrLogFileName)
    ''' <summary>
    ''' Sequential layout with Pack 1 means no padding, so the marshalled size is 50 + 8000 + 4 + 4
    ''' + 2 + 1 + 2 = 8063 bytes. Reordering or retyping fields changes that layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)> Public Structure ByteData
        Public Const cLEN As Int32 = 8000

        ''' <summary>
        ''' The Name setter always stores exactly 50 bytes here.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeConst:=50)> private _Name() as Byte
        ''' <summary>
        ''' Content is Nothing in a new structure until the caller assigns an array.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeConst:=cLEN)> public Content() as Byte
        
        Public Property Name() As String
            Get
                ' NUL bytes and surrounding spaces are stripped, so the padding added by the
                ' setter never comes back.
                Return Byte2String(_Name)
            End Get
            Set(ByVal Value As String)
                ' Names longer than 50 characters are cut, and characters outside ASCII are stored
                ' as '?'.
                _Name = String2Byte(Value, 50)
            End Set
        End Property
        Public SeqNo As Int32
        Public TotalSize As Int32
        Public NoOfBytes As Int16
        ''' <summary>
        ''' The flag is held as one byte so its slot in the marshalled layout stays one byte wide.
        ''' </summary>
        Private _SendComp as Byte
        Public ID As Int16
        Public Property SendComp() As Boolean
            Get
                ' Only the byte value 1 reads as True; any other value reads as False.
                return (_SendComp = 1)
            End Get
            Set
                if (value) then
                    _SendComp = 1
                else
                    _SendComp = 0
                end if
            End Set
        End Property
        Public ReadOnly Property Key() As Int64
            Get
                ' With ID 3 and SeqNo 42 the key is 30042. Keys stay distinct only while SeqNo is
                ' within 0..9999. The product is computed in Int32, and 32767 * 10000 still fits.
                Return (ID * 10000) + SeqNo
            End Get
        End Property
    End Structure

    'Error handling routines
    Public Sub ErrorLog(ByVal pEx As Exception)
        Dim st As New StackTrace()
        ' Frame 1 is the direct caller, so the logged module and function are those of whoever
        ' called this routine. A wrapper around it would log the wrapper's name instead.
        Dim sf As StackFrame = st.GetFrame(1)
        Dim mb As System.Reflection.MethodBase = sf.GetMethod()
        Dim sClassName As String = mb.DeclaringType.Name
        Dim sNamespace As String = mb.DeclaringType.Namespace()
        Dim sFunctionName As String = mb.Name()
        Dim ErrorMsg As String = ""
        Try
            Dim sLineNo As String = ""              'Line No.
            Dim sStkTrace As String = ""            'stack trace
            Dim nErrLineNo As Integer = 0           'Line no. containing error
            Dim sErrPart As String = ""
            If Not IsNothing(pEx) Then
                sStkTrace = pEx.StackTrace        'Get the stack trace
                sErrPart = ", Error: " & pEx.Message
            End If
            If sStkTrace.Trim <> "" Then
                Dim sStkTraceLines() As String = Split(sStkTrace, " ")
            End If

            ' Everything after the first ':line' to the end of the trace is kept, with each
            ' ':line' removed. A one-frame trace gives just the number, such as ' 12'. With no
            ' line information, the part stays empty.
            If (sStkTrace.IndexOf(":line") >= 0) Then   'Get the last line No.
                sLineNo = ", Line No: " & sStkTrace.Substring(sStkTrace.IndexOf(":line")).Replace(":line", "")
            End If

            ' hh is a 12-hour clock qualified by tt, ffff gives ten-thousandths of a second, and
            ' MMM follows the current culture.
            Dim sLogDateTime As String = Format(Now, "dd/MMM/yyyy hh:mm:ss:ffff tt")
            ErrorMsg = ErrorMsg & "Application: " & sNamespace & ", Module Name: " & sClassName & ", Function Name: " & sFunctionName & sErrPart & sLineNo & ", Date: " & sLogDateTime

            If Not System.IO.Directory.Exists(m_sLogFolder) Then     'if log folder is not there, create the log folder.
                System.IO.Directory.CreateDirectory(m_sLogFolder)
            End If
            Dim bErrLogFileNotExists As Boolean = False
            bErrLogFileNotExists = Not System.IO.File.Exists(m_sErrLogFileName)     'If Log file not exists?
            Dim FileAttrib As FileAttribute
            If Not bErrLogFileNotExists Then
                FileAttrib = System.IO.File.GetAttributes(m_sErrLogFileName)        'if file exists, get the file attributes
            End If
            objWriteLog.Add(ErrorMsg)               'Append the error in error log file
        Catch ex As Exception
            ' In the nested call this routine is the caller, so the name check stops retrying
            ' after one extra attempt instead of recursing.
            If sFunctionName = "ErrorLog" Then : Exit Sub : End If      'avoiding infinte recursion if error log is not written with parameters
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This function will log the exceptions (using exception object) into logs file and log the same in Event viewer
    ''' </summary>
    ''' <param name="pEx">Exception. pEx.Message will be written in the event log</param>
    ''' <param name="AuxMsg">Custom message to display an error. The message will appear like "[msg]"</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' 07/01/09 created                2.0
    ''' </history>
    Public Sub ErrorLogNew(ByVal pEx As Exception, Optional ByVal AuxMsg As String = "")
        Dim st As New StackTrace()              'Trace the function name with namespace
        Dim sf As StackFrame = st.GetFrame(1)
        Dim mb As System.Reflection.MethodBase = sf.GetMethod()
        Dim sClassName As String = mb.DeclaringType.Name
        Dim sNamespace As String = mb.DeclaringType.Namespace()
        Dim sFunctionName As String = mb.Name()
        Dim ErrorMsg As String
        Try
            ' The bracketed message is appended directly after the line part, with no separator.
            If AuxMsg <> "" Then
                AuxMsg = "[" + AuxMsg + "]"             'Adding custom message in square brackets
            End If
            Dim sLineNo As String = ""              'Line No.
            Dim sStkTrace As String = ""            'stack trace
            Dim nErrLineNo As Integer = 0           'Line no. containing error
            Dim sErrPart As String = ""
            If Not IsNothing(pEx) Then
                sStkTrace = pEx.StackTrace        'Get the stack trace
                sErrPart = ", Error: " & pEx.Message
            End If
            If sStkTrace.Trim <> "" Then
                Dim sStkTraceLines() As String = Split(sStkTrace, " ")
            End If

            If (sStkTrace.IndexOf(":line") >= 0) Then   'Get the last line No.
                sLineNo = ", Line No: " & sStkTrace.Substring(sStkTrace.IndexOf(":line")).Replace(":line", "")
            End If

            Dim sLogDateTime As String = Format(Now, "dd/MMM/yyyy hh:mm:ss:ffff tt")
            ' The file entry carries the caller's namespace, class and function, the error, the
            ' line and the date.
            ErrorMsg = "Application: " & sNamespace & ", Module Name: " & sClassName & ", Function Name: " & sFunctionName & sErrPart & sLineNo & AuxMsg & ", Date: " & sLogDateTime

            If Not System.IO.Directory.Exists(m_sLogFolder) Then     'if log folder is not there, create the log folder.
                System.IO.Directory.CreateDirectory(m_sLogFolder)
            End If
            Dim bErrLogFileNotExists As Boolean = False
            bErrLogFileNotExists = Not System.IO.File.Exists(m_sErrLogFileName)     'If Log file not exists?
            Dim FileAttrib As FileAttribute
            If Not bErrLogFileNotExists Then
                FileAttrib = System.IO.File.GetAttributes(m_sErrLogFileName)        'if file exists, get the file attributes
            End If
            ' The file is written before the event log, so a failing event log write still leaves
            ' the file entry in place.
            objWriteLog.Add(ErrorMsg)               'Append the error in error log file
            ' The caller's namespace becomes the event source and Class{Function} becomes the log
            ' name. Only the error, line and extra message are sent.
            WriteToEventLog(sErrPart & sLineNo & AuxMsg, sNamespace, EventLogEntryType.Error, sClassName & "{" & sFunctionName & "}") 'Write to event log
        Catch ex As Exception
            If sFunctionName = "ErrorLog" Then : Exit Sub : End If      'avoiding infinte recursion if error log is not written with parameters
            ' Failures here fall back to the Exception overload, which writes only to the file.
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' This function will log the message into the event log
    ''' </summary>
    ''' <param name="sErrMsg">Message to  be written in the event log</param>
    ''' <param name="sAppName">Application name to be displayed in event log</param>
    ''' <param name="eventType">Type of message</param>
    ''' <returns>True if the entry was written; otherwise, False</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 07/01/09 created                2.0
    ''' </history>
    Public Function WriteToEventLog(ByVal sErrMsg As String, ByVal sAppName As String, ByVal eventType As System.Diagnostics.EventLogEntryType, ByVal sLogName As String) As Boolean
        Dim objEventLog As New System.Diagnostics.EventLog()
        Try
            ' A source is only created when missing; an existing source keeps writing to whatever
            ' log it is already registered with.
            If System.Diagnostics.EventLog.SourceExists(sAppName) = False Then
                System.Diagnostics.EventLog.CreateEventSource(sAppName, sLogName)
            End If
            objEventLog.Source = sAppName
            objEventLog.WriteEntry(sErrMsg, eventType)
            WriteToEventLog = True
        Catch ex As Exception
            ' Any failure is reported only through the False result and is never rethrown.
            WriteToEventLog = False
        Finally
            objEventLog.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' sMsg is placed straight after the function name, so callers supply their own leading
    ''' separator.
    ''' </summary>
    Public Sub ErrorLog(ByVal sMsg As String)
        Dim st As New StackTrace()
        Dim sf As StackFrame = st.GetFrame(1)
        Dim mb As System.Reflection.MethodBase = sf.GetMethod()
        Dim sClassName As String = mb.DeclaringType.Name
        Dim sNamespace As String = mb.DeclaringType.Namespace()
        Dim sFunctionName As String = mb.Name()
        Dim ErrorMsg As String = ""
        Try
            Dim sLineNo As String = ""              'Line No.
            Dim nErrLineNo As Integer = 0           'Line no. containing error

            Dim sLogDateTime As String = Format(Now, "dd/MMM/yyyy hh:mm:ss:ffff tt")
            ErrorMsg = ErrorMsg & "Application: " & sNamespace & ", Module Name: " & sClassName & ", Function Name: " & sFunctionName & sMsg & sLineNo & ", Date: " & sLogDateTime

            If Not System.IO.Directory.Exists(m_sLogFolder) Then     'if log folder is not there, create the log folder.
                System.IO.Directory.CreateDirectory(m_sLogFolder)
            End If
            Dim bErrLogFileNotExists As Boolean = False
            bErrLogFileNotExists = Not System.IO.File.Exists(m_sErrLogFileName)     'If Log file not exists?
            Dim FileAttrib As FileAttribute
            If Not bErrLogFileNotExists Then
                FileAttrib = System.IO.File.GetAttributes(m_sErrLogFileName)        'if file exists, get the file attributes
            End If
            objWriteLog.Add(ErrorMsg)               'Append the error in error log file
        Catch ex As Exception
            If sFunctionName = "ErrorLog" Then : Exit Sub : End If      'avoiding infinte recursion if error log is not written with parameters
            ErrorLog(ex)
        End Try
    End Sub

    Public Function N2D(ByVal InSec As UInt32) As Date
        Try
            ' A UInt32 count of seconds reaches about 136 years past the 1980 epoch. Failures
            ' return the epoch itself.
            Return (DateAdd(DateInterval.Second, InSec, (New Date(1980, 1, 1))))
        Catch ex As Exception
            ErrorLog(ex)
            Return (DateSerial(1980, 1, 1))
        End Try

    End Function
    ''' <summary>
    ''' Converts an input DateTime value to whole seconds, since N series
    ''' stores only second information
    ''' </summary>
    ''' <param name="Dt"></param>
    ''' <returns>A  unsigned integer that contains number of seconds b/w 1 Jan 1980
    ''' and given DateTime value</returns>
    ''' <remarks>Since N-Series stores only the seconds information, this function 
    ''' returns only the seconds information.</remarks>
    Public Function D2N(ByVal Dt As Date) As UInt32
        Try
            D2N = 0
            ' Dates before 1980 give 0. DateDiff counts whole seconds, so 90.9 seconds after the
            ' epoch gives 90. Results beyond the UInt32 range fail the assignment and are logged,
            ' returning 0.
            If Dt >= New Date(1980, 1, 1) Then
                D2N = DateDiff(DateInterval.Second, New Date(1980, 1, 1), Dt)
            End If
        Catch ex As Exception
            ErrorLog(ex)
            D2N = 0
        End Try
    End Function
    ''' <summary>
    ''' Converts the datetime to millisecs from 1 Jan 1980
    ''' </summary>
    ''' <param name="Dt">Datetime to be converted</param>
    ''' <returns>long value in ms</returns>
    ''' <remarks></remarks>
    Public Function D2NMS(ByVal Dt As Date) As Long
        Try
            ' Dates before 1980 fall through to 0. CLng rounds the fractional milliseconds.
            If Dt >= DateSerial(1980, 1, 1) Then
                Return CLng(Dt.Subtract(DateSerial(1980, 1, 1)).TotalMilliseconds)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return 0
    End Function

    'Datatype conversion functions
    'Summary: Null string return to a given object returns "0"
    Public Function Nz(ByVal nVal As Object) As Single
        Try
            If IsNothing(nVal) OrElse nVal Is System.DBNull.Value Then
                Return 0.0
            End If
            ' The object is converted implicitly to Single. Non-numeric text throws, is logged,
            ' and returns 0.
            Return nVal
        Catch ex As Exception
            ErrorLog(ex)
            Return 0.0
        End Try
    End Function

    'Summary:Convert returns "" if the object passed is a null
    Public Function Ns(ByVal nVal As Object) As String
        Try
            If IsNothing(nVal) OrElse nVal Is System.DBNull.Value Then
                Return ""
            End If
            Return nVal.ToString
        Catch ex As Exception
            ErrorLog(ex)
            Return ""
        End Try
    End Function

    'Used for checksum

    Public Function GetMD5Hash(ByVal strToHash As String) As String
        Try

            ' The digest is SHA-1, so the result is always 20 bytes, or 40 lowercase hex
            ' characters.
            Dim md5Obj As New System.Security.Cryptography.SHA1Managed()
            Dim bytesToHash() As Byte

            ' Characters outside ASCII are encoded as '?' before hashing. Nothing input throws
            ' here and yields "" after logging.
            bytesToHash = System.Text.Encoding.ASCII.GetBytes(strToHash)

            bytesToHash = md5Obj.ComputeHash(bytesToHash)

            Dim strResult As String = ""

            For Each b As Byte In bytesToHash
                strResult += b.ToString("x2")
            Next
            Return strResult
        Catch ex As Exception
            ErrorLog(ex)
            Return ""
        End Try
    End Function


    'Summary:Convert functions
    Public Function Conv2Int(ByVal value As Object) As Int32
        Try
            ' Non-numeric input returns 0. Fractions round to even, so "2.5" gives 2. Out-of-range
            ' values raise, and the error is rethrown wrapped rather than logged; the sibling
            ' converters behave the same way.
            If IsNumeric(value) Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2Int", ex)
        End Try
        Return 0
    End Function
    'Int 16
    Public Function Conv2Int16(ByVal value As Object) As Short
        Try
            If IsNumeric(value) Then Return CType(value , Short)
        Catch ex As Exception
            Throw New Exception("Error in Conv2Int16", ex)
        End Try
        Return 0
    End Function
    Public Function Conv2Int64(ByVal value As Object) As Int64
        Try
            If IsNumeric(value) Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2Int64", ex)
        End Try
        Return 0
    End Function
    Public Function Conv2Lng(ByVal value As Object) As Long
        Try
            ' Failures arrive already wrapped as "Error in Conv2Int64" and are wrapped a second
            ' time here.
            Return Conv2Int64(value)
        Catch ex As Exception
            Throw New Exception("Error in Conv2lng", ex)
        End Try
    End Function
    Public Function Conv2UInt(ByVal value As Object) As UInt32
        Try
            ' Negative inputs return 0 instead of raising.
            If IsNumeric(value) AndAlso CLng(value) >= 0 Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2UInt", ex)
        End Try
        Return 0
    End Function
    Public Function Conv2UShort(ByVal value As Object) As UInt16
        Try
            If IsNumeric(value) AndAlso CInt(value) >= 0 Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2Short", ex)
        End Try
        Return 0
    End Function
    'UInt 64
    Public Function Conv2UInt64(ByVal value As Object) As UInt64
        Try
            ' The sign test converts through CLng first, so the input must also fit Int64.
            If IsNumeric(value) AndAlso CLng(value) >= 0 Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2UInt64", ex)
        End Try
        Return 0
    End Function
    Public Function Conv2ULng(ByVal value As Object) As UInt64
        Try
            Return Conv2UInt64(value)
        Catch ex As Exception
            Throw New Exception("Error in Conv2ULng", ex)
        End Try
    End Function
    Public Function Conv2Sng(ByVal value As Object) As Single
        Try
            If IsNumeric(value) Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2Sng", ex)
        End Try
        Return 0
    End Function
    Public Function Conv2Dbl(ByVal value As Object) As Double
        Try
            If IsNumeric(value) Then Return value
        Catch ex As Exception
            Throw New Exception("Error in Conv2Dbl", ex)
        End Try
        Return 0
    End Function
    'Convert to Date"
    Public Function Conv2Date(ByVal value As Object) As Date
        Try
            ' Numeric input is read as seconds since 1980, so 86400 gives one day after the epoch.
            If IsNumeric(value) Then
                Return SecondsFrom1980ToDt(CInt(value))
            ElseIf value.ToString.Trim = String.Empty Then
                Return (DateSerial(1980, 1, 1))
            Else
                ' Other text is parsed by CDate under the current culture.
                Return (Cdate(value.ToString))
            End If
        Catch ex As Exception
            Throw New Exception("Error in Conv2Date", ex)
        End Try
    End Function
    'Convert to Boolean     Added as part of Release 3.0
    Public Function Conv2Bool(ByVal pValue As String) As Boolean
        If pValue Is Nothing Then : Return False : End If
        ' Only "true", in any letter case, gives True; "1" or "yes" give False.
        Return (String.Compare(pValue, "true", True) = 0)
    End Function
    Public Function Conv2Bool(ByVal pValue As Boolean) As Boolean
        Return pValue
    End Function

    'Convert to String     Added as part of Release 4.1
    Public Function Conv2Str(ByVal pValue As String) As String
        If pValue Is Nothing Then : Return String.Empty :  End If
        Return pValue
    End Function
    'Function Name:     Conv2Str
    'Purpose:           Converts an input object to string value.
    'Date:              20-Jan-2006
    Public Function Conv2Str(ByVal pValue As Object) As String
        ' Strings bind to the String overload at compile time; this overload takes everything
        ' else.
        If pValue Is Nothing Then : Return String.Empty : End If
        Return pValue.ToString
    End Function
    'Summary: Calculates and returns the number of seconds from 1980 till the given date.
    'Created: 29-Aug-06
    'Modified2.1: 05-Jan-07     returns the number of seconds from 1980 till the given date.
    Public Function SecondsFrom1980(ByVal dt As Date) As Int32
        Try
            If dt < DateSerial(1980, 1, 1) Then : Return 0 : End If
            ' The result is Int32, so dates past about 68 years after 1980 overflow, are logged,
            ' and return 0.
            Return (DateDiff(DateInterval.Second, DateSerial(1980, 1, 1), dt))
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function
    'Summary: Returns the date that lies the given number of seconds after 1980.
    'Created: 05-Jan-07
    'Modified2.1: 05-JAn-07     Changed from 2000 to 1980 since ms2dt uses 1980 stating point (instead of 20000)
    Public Function SecondsFrom1980ToDt(ByVal iSeconds As Int32) As Date
        Try
            ' Negative seconds give dates before 1980.
            Return (DateAdd(DateInterval.Second, iSeconds, DateSerial(1980, 1, 01)))         'changed from 2000 to 1980
        Catch ex As Exception
            ErrorLog(ex)
            Return (DateSerial(1980, 1, 1))
        End Try
    End Function
    Public Function SecondsFrom1980ToDt(ByVal iSeconds As UInt32) As Date
        Try
            ' This overload covers the full UInt32 span, about 136 years.
            Return (DateAdd(DateInterval.Second, iSeconds, DateSerial(1980, 1, 01)))         'changed from 2000 to 1980
        Catch ex As Exception
            ErrorLog(ex)
            Return (DateSerial(1980, 1, 1))
        End Try
    End Function
    'Date utility functions
    Public Function dt2ms(ByVal dt As Date) As Long
        Try
            If dt < DateSerial(1980, 1, 1) Then : Return 0 : End If
            ' Paired with ms2dt, this round-trips a date to the millisecond within the Long range.
            Return CLng(dt.Subtract(DateSerial(1980, 1, 1)).TotalMilliseconds)
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function
    Public Function ms2dt(ByVal lMilliSecs As Long) As Date
        Try
            Return DateSerial(1980, 1, 1).AddMilliseconds(lMilliSecs)
        Catch ex As Exception
            ErrorLog(ex)
            Return (DateSerial(1980, 1, 1))
        End Try
    End Function
    Public Function dt2days(ByVal dt As Date) As Int32
        Try
            ' This epoch is 1900, unlike the 1980 epoch used by the second and millisecond
            ' helpers.
            If dt < DateSerial(1900, 1, 1) Then : Return 0 : End If
            ' Partial days are dropped, so 10.5 days and 10.75 days both give 10.
            Return CInt(Math.Floor(dt.Subtract(DateSerial(1900, 1, 1)).TotalDays))
        Catch ex As Exception
            ErrorLog(ex)
            Return (0)
        End Try
    End Function
    Public Function days2dt(ByVal iDays As Int32) As Date
        Try
            Return DateSerial(1900, 1, 1).AddDays(iDays)
        Catch ex As Exception
            ErrorLog(ex)
            Return DateSerial(1900, 1, 1)
        End Try
    End Function
    Public Function dt2secs(ByVal dt As Date) As Int32
        Try
            If dt < DateSerial(1980, 1, 1) Then : Return 0 : End If
            ' Seconds are rounded, not truncated. On failure the error is logged and the function
            ' returns Int32's default of 0.
            Return CInt(dt.Subtract(DateSerial(1980, 1, 1)).TotalSeconds)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Public Function secs2dt(ByVal iSecs As Int32) As Date
        Try
            Return DateSerial(1980, 1, 1).AddSeconds(iSecs)
        Catch ex As Exception
            ErrorLog(ex)
            Return (DateSerial(1980, 1, 1))
        End Try
    End Function
    'Summary: Gives the week no of the given date
    'Created: 22-Aug-06
    Public Function WeekNo(ByVal dt As Date) As Int32
        Try
            ' Weeks start on Monday, and week 1 is the week holding 1 January. If 1 January is a
            ' Sunday, 2 January is already week 2.
            Return (DatePart(DateInterval.WeekOfYear, dt, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))      'Added FirstDayOfWeek parameter value as FirstDayOfWeek.Monday
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    'String functions
    Public Function Occurs(ByVal sSearchStr As String, ByVal sStr2Search As String) As Integer
        Try
            ' Blank or whitespace-only arguments give 0. Nothing throws, is logged, and gives 0.
            If sSearchStr.Trim.Length = 0 OrElse sStr2Search.Trim.Length = 0 Then
                Return 0
            Else
                ' The escaped pattern matches literally, and matches do not overlap: "aa" occurs
                ' twice in "aaaa".
                Return System.Text.RegularExpressions.Regex.Matches(sStr2Search, System.Text.RegularExpressions.Regex.Escape(sSearchStr)).Count
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    'TabControl functions

    Public Sub DrawTabControlTabs(ByVal tab As TabControl, _
                       ByVal e As DrawItemEventArgs, _
                       ByVal images As ImageList)
        Try
            ' a brush to fill the background of the tabs' rectangle 
            Dim tabBackColorBrush As SolidBrush
            Dim tabForeColorBrush As SolidBrush
            ' the index, left margin and text position
            Dim i As Integer, m As Integer

            ' the tab's rectangle
            Dim r As Rectangle

            ' the tab
            Dim tab_page As TabPage

            ' the tab's full rectangle
            Dim fill_rect As Rectangle

            ' the string format for the tab's text
            Dim sf As StringFormat

            ' the tab's text
            Dim text As String

            ' the tab's text rectangle
            Dim tx_rect As Rectangle


            'the rectangle for the static part of the tab
            Dim staticSelectionRect As Rectangle

            'the focus rectangle rectangle
            Dim focusRect As RectangleF

            'the outer focus rectangle
            Dim outerFocusRect As RectangleF

            'tab control background brush
            Dim tabControlBackBrush As SolidBrush

            'background image
            Dim backImage As Image

            'images list
            Dim imageRect As Point
            Dim iconSize As Size

            Dim focusPen As Pen
            Dim selectRectBase As Rectangle

            ' On every tab drawn, the strip to the right of the last tab header is repainted. The
            ' -5 and +5 below also cover the area just above the headers.
            tx_rect = tab.GetTabRect(tab.TabPages.Count - 1)

            'defines the outer rect
            outerFocusRect = New RectangleF(tx_rect.X + tx_rect.Width, _
                                            tx_rect.Y - 5, _
                                            tab.Width - (tx_rect.X + tx_rect.Width), _
                                            tx_rect.Height + 5)

            'gets the background image
            If tab.Parent.BackgroundImage IsNot Nothing Then
                ' The source rectangle is offset by the control's position, so the strip matches
                ' the parent image when that image is drawn unscaled from the parent's origin.
                focusRect = New RectangleF(outerFocusRect.X + tab.Left, _
                        outerFocusRect.Y + tab.Top, _
                        outerFocusRect.Width, _
                        outerFocusRect.Height)

                e.Graphics.DrawImage(tab.Parent.BackgroundImage, _
                                        outerFocusRect, _
                                        focusRect, _
                                        GraphicsUnit.Pixel)
            Else
                'fills the background color
                tabControlBackBrush = New SolidBrush(tab.Parent.BackColor)

                e.Graphics.FillRectangle(tabControlBackBrush, outerFocusRect)
                tabControlBackBrush.Dispose()
            End If

            ' get the tab
            tab_page = tab.TabPages(e.Index)

            ' create a brush to draw the tab's background
            tabBackColorBrush = New SolidBrush(tab_page.BackColor)
            tabForeColorBrush = New SolidBrush(tab_page.ForeColor)

            ' get the tab's text
            text = tab_page.Text

            ' draw the tab's background
            r = e.Bounds
            fill_rect = r
            ' Growing the fill by 2 pixels on each side covers the default border around the
            ' header.
            fill_rect.X -= 2
            fill_rect.Y -= 2
            fill_rect.Width += 4
            fill_rect.Height += 4
            e.Graphics.FillRectangle(tabBackColorBrush, fill_rect)

            i = 0

            If (images IsNot Nothing) Then

                iconSize = images.ImageSize
                backImage = Nothing

                ' ImageIndex takes precedence; ImageKey is used only when no index is set.
                If (tab_page.ImageIndex > -1) Then
                    backImage = images.Images(tab_page.ImageIndex)
                Else
                    backImage = images.Images(tab_page.ImageKey)
                End If

                If (Not IsNothing(backImage)) Then
                    imageRect = New Point( _
                         CInt(r.X + 2 + ((r.Height - iconSize.Height) / 2)), _
                         CInt(r.Y + 2 + ((r.Height - iconSize.Height) / 2)))
                    e.Graphics.DrawImage(backImage, imageRect)

                    ' The text area is shifted right by the icon width plus 4 pixels.
                    i = 4 + iconSize.Width

                End If

            End If

            ' draw the tab's text
            m = 2
            tx_rect = New Rectangle( _
                r.X + i - 1, _
                r.Y + m + 1, _
                r.Width - i + 2, _
                r.Height - m - 1)

            sf = New StringFormat
            sf.Alignment = StringAlignment.Center

            'draws formatted string when selected tab is painted
            If (e.Index = tab.SelectedIndex) Then
                Using boldFont As New Font(e.Font, FontStyle.Bold)
                    e.Graphics.DrawString(text.Trim, _
                                          boldFont, _
                                          tabForeColorBrush, _
                                          tx_rect, _
                                          sf)
                End Using

                '
                'fills the background color under the selected tab
                '
                staticSelectionRect = New Rectangle(0, _
                                                    tab.TabPages(e.Index).Bounds.Y - 2, _
                                                    tab.Width, _
                                                    tab.Height - tab.TabPages(e.Index).Bounds.Y + 2)

                e.Graphics.FillRectangle(tabBackColorBrush, staticSelectionRect)

                focusPen = New Pen(tabForeColorBrush)
                focusPen.DashStyle = Drawing2D.DashStyle.Dot

                ' Width and height are reduced by 1 because DrawRectangle draws one pixel past
                ' them, which keeps the dotted border inside the filled area.
                selectRectBase = New Rectangle(staticSelectionRect.X, staticSelectionRect.Y, staticSelectionRect.Width - 1, staticSelectionRect.Height - 1)
                e.Graphics.DrawRectangle(focusPen, selectRectBase)
                focusPen.Dispose()
            Else
                e.Graphics.DrawString(text, e.Font, tabForeColorBrush, tx_rect, sf)
            End If

            sf.Dispose()
            tabBackColorBrush.Dispose()
            tabForeColorBrush.Dispose()
        Catch ex As Exception
            ' Drawing errors are logged and swallowed, so a failure leaves the tab partly painted.
            ErrorLog(ex)
        End Try
    End Sub


    'String comparison
    Public Function StrComp(ByVal str1 As String, ByVal str2 As String) As Boolean
        ' The comparison ignores case under the current culture. Nothing does not equal "", but
        ' two Nothings are equal.
        Return (String.Compare(str1, str2, True) = 0)
    End Function

    'Avoids division by zero
    Public Function Divide(ByVal numerator As Double, ByVal denominator As Double) As Double
        ' A zero denominator gives 0 instead of Infinity or NaN, so 0/0 also gives 0.
        If denominator = 0 Then : Return (0) : End If
        Return (numerator / denominator)
    End Function

    'Converts the byte array to string
    Public Function Byte2String(ByVal aBytes() As Byte) As String
        If aBytes Is Nothing Then : Return String.Empty : End If
        ' Every NUL is removed, not only trailing ones. Bytes above 127 decode as '?'.
        Return System.Text.Encoding.ASCII.GetString(aBytes).Replace(Chr(0), "").Trim()
    End Function
    'Converts the given arbitary length string to a byte array of the given length.
    'The string is padded with spaces or cut to reach the given length.
    Public Function String2Byte(ByVal value As String, ByVal iLen As Int32) As Byte()
        ' Padding to iLen + 1 guarantees Remove(iLen) has a character to cut, so the result is
        ' always iLen characters. For example, "AB" with 5 gives "AB   " and "ABCDEFG" with 5
        ' gives "ABCDE". Nothing throws.
        Return System.Text.Encoding.ASCII.GetBytes(value.PadRight(iLen + 1).Remove(iLen))
    End Function
End Module
