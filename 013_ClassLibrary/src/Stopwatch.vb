Public Class clsStopWatch
    Declare Function QueryPerformanceCounter Lib "Kernel32" (ByRef X As Long) As Short
    Declare Function QueryPerformanceFrequency Lib "Kernel32" (ByRef X As Long) As Short

    Private m_lStart, m_lEnd, m_lFreq As Long
    Private m_lOverhead As Long
    Private m_sDesc As String
    ' Start description/start it smart
    Sub New()
        ' Call the main/overload constructor with empty String
        Me.New("")
    End Sub
    Sub New(ByVal sDescription As String)
        ' Time this so we know the overhead involved
        If QueryPerformanceCounter(m_lStart) = 0 Then Throw New StopwatchException
        If QueryPerformanceCounter(m_lEnd) = 0 Then Throw New StopwatchException
        ' Work out the overhead
        m_lOverhead = m_lEnd - m_lStart
        ' Start watch
        Start(sDescription)
    End Sub
    Public Sub Start(Optional ByVal sDescription As String = "")
        ' Store description
        m_sDesc = sDescription
        ' Get frequency
        QueryPerformanceFrequency(m_lFreq)
        ' Get start time
        m_lEnd = 0
        If QueryPerformanceCounter(m_lStart) = 0 Then Throw New StopwatchException
    End Sub
    Function Done() As Double
        ' Get end time
        If QueryPerformanceCounter(m_lEnd) = 0 Then Throw New StopwatchException
        Done = ElapsedTime()
    End Function
    Function ElapsedTime() As Double
        ' Calculate result less overhead of two calls...
        Dim lCurTime As Long
        If m_lEnd = 0 Then
            If QueryPerformanceCounter(lCurTime) = 0 Then Throw New StopwatchException
            ' Current "time" minus start time minus overhead
            ElapsedTime = (lCurTime - m_lStart - m_lOverhead) / m_lFreq
        Else
            ElapsedTime = (m_lEnd - m_lStart - m_lOverhead) / m_lFreq
        End If
    End Function
    Function TimeTaken() As String
        ' Return time taken as a string
        If m_lEnd = 0 Then Done()
        TimeTaken = m_sDesc & " took " & ElapsedTime() & " seconds"
    End Function
    Sub ReportToConsole()
        ' Report the time taken in console
        Console.WriteLine(TimeTaken())
    End Sub
End Class
Public Class StopwatchException
    Inherits ApplicationException

    Public Overrides ReadOnly Property Message() As String
        Get
            Return "Stopwatch: QueryPerformanceCounter[Kernel32] returned 0"
        End Get
    End Property
End Class
