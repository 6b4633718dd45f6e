Imports System.Runtime.InteropServices
Imports xCommonStruct.Custom
''' <summary>
''' Segment helpers of the SPAN/RMS code (segment from an exchange and its type, and back) and the
''' incremental scrip-master request. The segment enum itself is xCommonStruct.Custom.ExchSegment,
''' whose names read Exchange_Type (NSE_FO, BSE_CD, MCX_FO, …).
''' </summary>
Public Module Custom

    ''' <summary>Asks for the scrip master changes since FromDate for the permitted segments.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure IncrMasterDownloadRequest
        Public _SegPermitted As Long
        Public _FromDate As Long
    End Structure

    ''' <summary>The segment named Exch_ExchType (e.g. "NSE", "CD" gives NSE_CD); ANY when none is.</summary>
    Public Function GetSegment(ByVal Exch As String, ByVal ExchType As String) As ExchSegment
        Dim sName As String = Exch.Trim & "_" & ExchType.Trim
        For Each seg As ExchSegment In [Enum].GetValues(GetType(ExchSegment))
            If String.Compare(seg.ToString, sName, True) = 0 Then Return seg
        Next
        Return ExchSegment.ANY
    End Function

    ''' <summary>The exchange part of the segment's name (NSE_CD gives "NSE").</summary>
    Public Function GetExch(ByVal Seg As ExchSegment) As String
        Return Seg.ToString.Split("_"c)(0)
    End Function

    ''' <summary>The type part of the segment's name (NSE_CD gives "CD"); "" when it has none.</summary>
    Public Function GetExchType(ByVal Seg As ExchSegment) As String
        Dim parts() As String = Seg.ToString.Split("_"c)
        Return If(parts.Length > 1, parts(1), "")
    End Function

End Module
