' Keeps the chart settings in module fields, exposed through properties, and converts them to and
' from a fixed-layout byte block saved as Settings.dat in the startup folder. Loading is
' GetDefValFromFile followed by GetValues, and saving is SetValues followed by SaveDefValToFile.
' The bytes come from marshalling stSettings with Marshal, so the file layout is the unmanaged
' layout of these structures. Adding, removing, reordering or resizing any field changes that
' block, and an existing file then reads back into the wrong fields.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Module mdlSettings
    Public Structure stPosn
        Dim Top, Left, Width, Height, ChartSptDist, VolSptDist As Integer
        Dim WindowState As FormWindowState
    End Structure
    Public Structure stDisplay
        Dim Volume, Studies, RightAxis, LeftAxis, HLines, VLines, OAPLines, Best5Lines, CrossHair As Boolean
    End Structure
    Public Structure stMA
        ''' <summary>
        ''' ByValTStr with SizeConst 12 reserves a fixed slot that includes the terminating null, so
        ''' at most 11 characters survive a save and longer text is cut.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=12)> Dim Type As String
        Dim n, Posn As Short
    End Structure
    Public Structure stBollBand
        Dim n, sd, Posn As Short
    End Structure
    Public Structure stGenStudy
        Dim n, Posn As Short
    End Structure
    Public Structure stMACD
        Dim nLong, nShort, SignalPeriods, Posn As Short
    End Structure
    Public Structure stStoc
        Dim KPeriod, NPeriod, Posn As Short
    End Structure
    Public Structure stStdDev
        Dim n, sd, _Type, Posn As Short       'S - Simple, W - Weighted MA, E - Exponential
        Public Property Type() As String
            Get
                ' When _Type is outside 1 to 3 an empty string is returned. For example, 2 gives
                ' "W".
                If _Type < 1 OrElse _Type > 3 Then Return String.Empty
                Return "SWE".Substring(_Type - 1, 1)
            End Get
            Set(ByVal Value As String)
                ' IndexOf returns -1 for a value not in "SWE", giving 0 and so an empty Type. "E"
                ' gives 3, and an empty string matches at position 0 and gives 1, which reads back
                ' as "S".
                _Type = "SWE".IndexOf(Value) + 1
            End Set
        End Property
    End Structure
    Public Structure stOBV
        Dim Posn As Short
    End Structure
    Public Structure stStudies
        ''' <summary>
        ''' Settings never fill it, so it is saved as one empty slot; a field with no size cannot be
        ''' read back from the saved bytes under Mono.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Dim MA() As stMA
        Dim BollBand As stBollBand
        Dim ATR, WillR, RSI, ROC, MFI As stGenStudy
        Dim MACD As stMACD
        Dim Stoc As stStoc
        Dim Mome As stGenStudy
        Dim StdDev As stStdDev
        Dim OBV As stOBV
    End Structure
    Public Structure stColor
        Dim Background, Text, TickUp, TickDown, VolBar, CrossHair, AxisLine, AxisLabel, GridLine As Color
        Dim OAPLine, Best5Bid, Best5Off, LTP As Color
    End Structure
    ''' <summary>
    ''' The root structure that is marshalled; its field order is the order of the bytes in the
    ''' file.
    ''' </summary>
    Public Structure stSettings
        Dim ChartType As eChartType
        Dim Period As Short
        Dim Posn As stPosn
        Dim Display As stDisplay
        Dim Studies As stStudies
        Dim Color As stColor
        Dim DispJapCandleSticks As Boolean
    End Structure
    Private m_ChartType As eChartType
    Private m_Period As Short
    Private m_Posn As stPosn
    Private m_Display As stDisplay
    Private m_Studies As stStudies
    Private m_ChartColor As stColor
    Private m_DispJapCandleSticks As Boolean
    Private sSettingsFile As String = Application.StartupPath() & "\Settings.dat"

    Public Property ChartType() As eChartType
        Get
            Return m_ChartType
        End Get
        Set(ByVal Value As eChartType)
            m_ChartType = Value
        End Set
    End Property
    Public Property Period() As Short
        Get
            Return m_Period
        End Get
        Set(ByVal Value As Short)
            m_Period = Value
        End Set
    End Property
    Public Property Posn() As stPosn
        Get
            Return m_Posn
        End Get
        Set(ByVal Value As stPosn)
            m_Posn = Value
        End Set
    End Property
    Public Property Display() As stDisplay
        Get
            Return m_Display
        End Get
        Set(ByVal Value As stDisplay)
            m_Display = Value
        End Set
    End Property
    Public Property Studies() As stStudies
        Get
            Return m_Studies
        End Get
        Set(ByVal Value As stStudies)
            m_Studies = Value
        End Set
    End Property
    Public Property ChartColor() As stColor
        Get
            Return m_ChartColor
        End Get
        Set(ByVal Value As stColor)
            m_ChartColor = Value
        End Set
    End Property
    Public Property DispJapCandleSticks() As Boolean
        Get
            Return m_DispJapCandleSticks
        End Get
        Set(ByVal Value As Boolean)
            m_DispJapCandleSticks = Value
        End Set
    End Property
    Public Function GetDefValFromFile() As Byte()
        Try
            ' On failure the error is logged and Nothing is returned. Passing that to GetValues
            ' makes Array2Struct fail as well, and the settings then reset to defaults.
            Return FileIO.ReadFromBin(sSettingsFile)
        Catch ex As Exception
            ErrorLog(ex) : Return Nothing
        End Try
    End Function

    Public Sub SaveDefValToFile(ByVal aData() As Byte)
        Try
            FileIO.Write2Bin(sSettingsFile, aData, True)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every module setting from the block without validation, so out-of-range values
    ''' such as an unknown chart type come back exactly as stored.
    ''' </summary>
    Public Sub GetValues(ByVal aData() As Byte)
        Dim sSettings As New stSettings
        ' When Array2Struct fails it returns Nothing, and CType turns that into a default
        ' stSettings. Every setting is then reset to zero, False or empty instead of an exception
        ' reaching the caller.
        sSettings = CType(Array2Struct(aData, sSettings.GetType), stSettings)

        m_ChartType = sSettings.ChartType
        m_Period = sSettings.Period
        m_Posn = sSettings.Posn
        m_Display = sSettings.Display
        m_Studies = sSettings.Studies
        m_DispJapCandleSticks = sSettings.DispJapCandleSticks
        m_ChartColor = sSettings.Color
    End Sub

    ''' <summary>
    ''' Produces the block that SaveDefValToFile writes; the field copies mirror GetValues so a
    ''' saved block reads back into the same settings.
    ''' </summary>
    Public Function SetValues() As Byte()
        Try
            Dim objSettings As New stSettings

            objSettings.ChartType = m_ChartType
            objSettings.Period = m_Period
            objSettings.Posn = m_Posn
            objSettings.Display = m_Display
            objSettings.Studies = m_Studies
            objSettings.Color = m_ChartColor
            objSettings.DispJapCandleSticks = m_DispJapCandleSticks
            ' Struct2Array returns Nothing on failure, and that value is passed straight back to
            ' the caller.
            Return Struct2Array(objSettings)

        Catch ex As Exception
            ErrorLog(ex) : Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Allocates an unmanaged block of Marshal.SizeOf bytes, zeroes it, marshals the structure into
    ''' it, copies it out to a managed array and frees the block. The resulting array length equals
    ''' the unmanaged size, padding included.
    ''' </summary>
    Public Function Struct2Array(ByVal MyType As Object) As Byte()
        Try
            'Get the size of the array buffer
            Dim iSize As Integer = Marshal.SizeOf(MyType)

            'Get the pointer based on the structure size
            Dim hPtr As IntPtr = Marshal.AllocHGlobal(iSize)
            ' Cleared first: Mono leaves padding and the empty MA slot as they were, and a stray
            ' value there would be saved with the settings.
            Marshal.Copy(New Byte(iSize - 1) {}, 0, hPtr, iSize)

            'Copy to memory, pointed by our buffer, our struct
            Marshal.StructureToPtr(MyType, hPtr, False)

            'Array of bytes
            Dim btBuff(iSize - 1) As Byte

            'Copy to our array of bytes
            Marshal.Copy(hPtr, btBuff, 0, iSize)

            'Free the pointer
            Marshal.DestroyStructure(hPtr, MyType.GetType)
            ' DestroyStructure runs first to release any memory the marshaller allocated for
            ' reference fields inside the block; FreeHGlobal then releases the block itself.
            Marshal.FreeHGlobal(hPtr)

            'Return the array of bytes
            Return btBuff
        Catch ex As Exception
            ErrorLog(ex) : Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Pins the array so the garbage collector cannot move it while PtrToStructure reads from its
    ''' address. The array must hold at least the unmanaged size of MyType, because that many bytes
    ''' are read without a length check.
    ''' </summary>
    Public Function Array2Struct(ByVal Buff() As Byte, ByVal MyType As System.Type) As Object
        Try
            'Get a pointer
            Dim hPtr As System.Runtime.InteropServices.GCHandle = System.Runtime.InteropServices.GCHandle.Alloc(Buff, System.Runtime.InteropServices.GCHandleType.Pinned)

            ' The inner Finally releases the pin even when the read throws; the outer Catch then
            ' logs and returns Nothing.
            Try
                'Parse the pointer with the specified structure and set our object to it
                Array2Struct = Marshal.PtrToStructure(hPtr.AddrOfPinnedObject, MyType)
            Finally
                'Free the memory previously used
                hPtr.Free()
            End Try
        Catch ex As Exception
            ErrorLog(ex) : Return Nothing
        End Try
    End Function
End Module
