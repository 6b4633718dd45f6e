' Provides helpers for the whole application: shared pens for reference lines, one shared tick
' list form, error logging to a daily text file, and small date and time formatters. Most methods
' catch their own exceptions and pass them to ErrorLog. ErrorLog writes one line per error and
' swallows any failure inside its Try, so a logging problem there does not reach the caller.
' Create must run before the previous-close pen is used if that pen is to draw dotted.
Imports System.IO

Module mdlCommonFunctions
    ''' <summary>
    ''' All three pens are a translucent gray with alpha 70 of 255, 1.3 units wide.
    ''' </summary>
    Public g_pnPreviousClose As New Pen(Color.FromArgb(70, 169, 169, 169), 1.3)
    Public g_pnOpenPrice As New Pen(Color.FromArgb(70, 169, 169, 169), 1.3)
    Public g_pnAvgTradedPrice As New Pen(Color.FromArgb(70, 169, 169, 169), 1.3)


    Public g_sAppStPath As String = Application.StartupPath & "\logs\"

    Private m_Chart As eChart

    ''' <summary>
    ''' Created when the module is first used. The Disposed handler sets it to Nothing, so once the
    ''' form has been closed, callers must check for Nothing and create a new one.
    ''' </summary>
    Public WithEvents ofrmTickList As New frmTickList
    Public objeChart As eChart
    Public Property Chart() As eChart
        Get
            Return m_Chart
        End Get
        Set(ByVal Value As eChart)
            m_Chart = Value
        End Set
    End Property
    ''' <summary>
    ''' The exception is not used; the user only sees a fixed message that points to the log.
    ''' </summary>
    Public Sub ShowMessage(ByVal pex As Exception)
        Dim sMessage As String

        sMessage = "Error occured. Please review the log file for more details."
        MsgBox(sMessage, MsgBoxStyle.OkOnly, Nothing)
    End Sub
    Public Function ErrorLog(ByVal pEx As Exception) As Boolean
        Dim st As New StackTrace()
        ' Frame 0 is ErrorLog itself, so frame 1 is the method that called it, and that method's
        ' type and name go into the log line.
        Dim sf As StackFrame = st.GetFrame(1)
        Dim mi As System.Reflection.MethodBase = sf.GetMethod()
        Dim sModuleName As String = mi.DeclaringType.Name
        Dim sFunctionName As String = mi.Name
        Dim sDateTime As String
        Dim sError As String = ""

        Try
            Dim sAppStPath As String = Application.StartupPath() & "\logs"
            Dim direc As New IO.DirectoryInfo(sAppStPath)
            If Not direc.Exists Then
                direc.Create()
            End If

            Dim strst As String = pEx.StackTrace
            Dim astr() As String = Split(strst, " ")
            Dim iC As Integer = UBound(astr)
            ' Takes the last space-separated word of the exception's stack trace. When line
            ' information is present, that word is the line number of the last listed frame;
            ' otherwise it is some other word.
            Dim sLineNo As String = astr(iC)
            sDateTime = Format(Now(), "dd-MMM-yyyy hh:mm:ss")

            sError &= "Module Name: " & sModuleName & ", Function Name: " & sFunctionName & ", Error: " & pEx.Message & ", Line No: " & sLineNo & ", Date: " & sDateTime & vbNewLine
            ' Gives one file per day, named ErrLog followed by the year, month and day.
            Dim sFile As String = sAppStPath & "\ErrLog" & Format(Now(), "yyyyMMdd") & ".txt"

            FileIO.WriteToFile(sFile, sError, False)
        Catch ex2 As Exception
        End Try
    End Function
    ''' <summary>
    ''' Takes the second line of the stack trace and returns a substring that starts at its seventh
    ''' character, with a length worked out from where ") in " occurs. When the trace has fewer than
    ''' two lines it returns an empty string.
    ''' </summary>
    Private Function GetModuleName(ByVal ex As Exception) As String
        Dim strst As String = ex.StackTrace
        Dim strModule As String = ""
        Dim arstrst() As String = strst.Split(Convert.ToChar(vbCr))
        If UBound(arstrst) >= 1 Then
            Dim strCurLine As String = arstrst(1)
            Dim iStartFrom As Integer = 6
            Dim iLength As Integer = strCurLine.Length - strCurLine.IndexOf(") in ") - iStartFrom - 5
            strModule = strCurLine.Substring(iStartFrom, iLength)
        End If
        GetModuleName = strModule
    End Function

    Public Function GetFormattedTime(ByVal pDate As Date) As String
        Try
            ' "hh" is the 12-hour clock with no AM/PM marker, so 14:05 gives "02:05".
            Return Format(pDate, "hh:mm")
        Catch ex As Exception
            ErrorLog(ex) : Return String.Empty
        End Try
    End Function
    Public Function GetFormattedDate(ByVal pDate As Date) As String
        Try
            Dim sDate As String = ""
            Dim sDay As String = ""
            Dim sMonth As String = ""

            ' Pads day and month to two digits, so day 5 of month 3 becomes "05/03/" followed by
            ' the year.
            If pDate.Day <= 9 Then sDay = "0"
            If pDate.Month <= 9 Then sMonth = "0"

            ' Mid from position 3 keeps the last two digits of a four-digit year.
            sDate = sDay & pDate.Day & "/" & sMonth & pDate.Month & "/" & Mid(pDate.Year.ToString, 3, 4)

            Return sDate
        Catch ex As Exception
            ErrorLog(ex) : Return String.Empty
        End Try
    End Function
    Public Sub Create()
        Try
            ' Only the previous-close pen becomes dotted; the open-price and average-price pens
            ' stay solid.
            g_pnPreviousClose.DashStyle = Drawing.Drawing2D.DashStyle.Dot
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub ofrmTickList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ofrmTickList.Disposed
        ofrmTickList = Nothing
    End Sub
End Module
