' Value structures hold per-client market watch settings: default order values, grid column and
' cell styles, window positions and sizes, bind flags, index snapshots and chart colours.
' GeneralMWSetting is built from ColDefn, MyCellStyle, MyBorder and MyRowStyle, and CMWGridSetting
' attaches one to a client code and group name. Structures marked sequential with Pack 2 keep
' their fields in declared order and align nothing beyond 2 bytes when marshaled.
Imports System.Runtime.InteropServices
Namespace xHawkEyeClient
<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure GeneralPublicSetting
    Dim DefaultOrderType As Int16
    Dim DefaultStopLossOrderType As Int16
    Dim DefaultOrderQty As Int16
    ''' <summary>
    ''' With Pack 2 this Int32 starts at byte 6, right after the three Int16 fields at bytes 0, 2
    ''' and 4; default packing would pad it to byte 8.
    ''' </summary>
    Dim DefaultOrderQtyBSE As Int32 '''' For setting default quantity on the TT group
    Dim DefaultOrderQtyNSE As Int32 '''' For setting default quantity on the TT group
    Dim DefaultOrderQtyFNO As Int32 '''' For setting default quantity on the TT group
    Dim DefaultFocuson As Int16
    Dim DefaultDisclosedQtyinperc As Int32
    Dim ChartWindowOn As Int16
    Dim MarketDepthWindowon As Int16
    Dim TerminalLocktime As Int32
    Dim AlertBeforeLock As Int32
    Dim MorningBell As Int32
    Dim TradesvalueinRs As Int16
    Dim UpPriceColor As Color
    Dim DownPriceColor As Color
End Structure
Public Structure GeneralMWSetting
    ''' <summary>
    ''' When marshaled, Cols is laid out inline as exactly 26 ColDefn entries; a new structure
    ''' leaves Cols as Nothing, so it needs an array before use.
    ''' </summary>
    <MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=26)> _
    Dim Cols() As ColDefn
    Dim MWContent As MyCellStyle
    Dim MWHeader As MyCellStyle
    Dim UpPrice As MyCellStyle
    Dim DnPrice As MyCellStyle
    Dim RowStyle As MyRowStyle
    Dim bAllowColResizing As Boolean
    Dim bAllowRowResizing As Boolean
    Dim bColLine As Boolean
    Dim bRowLine As Boolean
    Dim OptionForChartOpen As mdlGridSettings.OpenWindowOption
    Dim OptionForMarketDepthOpen As mdlGridSettings.OpenWindowOption
End Structure
''' <summary>
''' This will save complete Setting of the Selected Group of MarketWatch for particular Clientcode 
''' </summary>
''' <remarks></remarks>
<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure CMWGridSetting
    ''' <summary>
    ''' The client code and group name together select which market watch group the nested
    ''' GenMWSetting applies to.
    ''' </summary>
    Dim sClientCode As String
    Dim sGroupName As String
    Dim GenMWSetting As GeneralMWSetting
End Structure
Public Structure MainSetting
    Dim sClientCode As String
    Dim MwFile As String
    Dim ChartFile As String
    Dim MDFile As String
    Dim ReportFile As String
    Dim AnalFile As String
End Structure
''' <summary>
''' Structure to save individual window setting
''' </summary>
''' <remarks></remarks>
<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure OpenMWWindowSetting
    Dim ClientCode As String
    Dim GroupName As String
    Dim Left As Int64
    Dim Top As Int64
    Dim Height As Int64
    Dim Width As Int64
End Structure

Public Structure WindowDetails
    Dim ClientCode As String
    ''' <summary>
    ''' ArrayList is a reference type, so copying a WindowDetails copies only the reference and both
    ''' copies share one list; SaveAllOtherWindow behaves the same way.
    ''' </summary>
    Dim ArrListOfWindows As ArrayList
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure SaveAllOtherWindow
    Dim ClientCode As String
    Dim ArrListOfWindow As ArrayList
End Structure
''' <summary>
''' To save bind/unbind windows,symbols
''' </summary>
''' <remarks></remarks>
<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure SaveIDBind
    Dim ClientCode As String
    Dim BindFlag As Boolean
End Structure
<StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure IndicesData
    Dim ClosingIndex As Double
    Dim IndicesID As Int32
    Dim IndexValue As Double
    Dim NoOfDownMove As Int64
    Dim NoOfUpMove As Int64
    Dim tTime As Date
    Dim Change As Double
    Dim PChange As Double
End Structure
Public Enum eActionType As Int32
    HideColumns = 0
    ShowColumns = 1
End Enum
Public Structure MarketAnalSetting
    Dim MDMainStru As CommonSetting
    Dim WindowType As Int32
End Structure
Public Structure ChartUISetting
    Dim Chart As Int16
    Dim ChartType As Int16
    Dim BGColor As Color
    Dim VolumeDisplayed As Boolean
    Dim UpColor As Color
    Dim DownColor As Color
    Dim textColor As Color
    Dim VolumeBarsColor As Color
End Structure
Public Structure MyBorder
    Dim Width As Int16
    Dim Color As Color
End Structure
Public Structure MyCellStyle
    Dim BackColor As Color
    Dim ForeColor As Color
    Dim Border As MyBorder
    ''' <summary>
    ''' Font is a reference type, so copies of a MyCellStyle share one Font object.
    ''' </summary>
    Dim Font As Font
End Structure

Public Structure MyRowStyle
    Dim Height As Int32
End Structure
End Namespace
