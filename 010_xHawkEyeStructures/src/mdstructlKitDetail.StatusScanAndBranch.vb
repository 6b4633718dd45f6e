' Declares fixed-shape message structures for marshalling to and from flat byte blocks of a
' predictable size. Each one uses Sequential layout with Pack 2, so fields sit in declaration
' order and no field is aligned past a 2-byte boundary. Most wrap a ByValArray whose element count
' is pinned by a constant in the same structure, next to a one-, two- or four-byte field. Whether
' that field comes before or after the array shifts every later offset, so both ends of an
' exchange must agree on the order. Each array must be created with at least its constant's length
' before marshalling, because the marshaller rejects a shorter embedded array.
Imports xHawkEyeStructures.mdstructlKitDetail
Partial Public Module mdstructlKitDetail

    ''' <summary>
    ''' this structure contains the kit details
    ''' </summary>
    ''' <remarks></remarks>

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure SearchResponse
        ''' <summary>
        ''' Fixes SearchResultData at 5 elements, and the marshaller copies exactly this many, so
        ''' changing the constant changes the block size on both ends.
        ''' </summary>
        Const cNoOfRecs As Short = 5
        ''' <summary>
        ''' Placed first at offset 0, so the array begins right after it, plus any padding the
        ''' element type's own alignment needs.
        ''' </summary>
        Public SendComplete As Byte

        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public SearchResultData() As SearchResult

    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitQuantity
        ''' <summary>
        ''' Twelve Integer fields in On/Off pairs make a 48-byte block with no padding, and
        ''' reordering any of them would swap values on the other side.
        ''' </summary>
        Public iERcdOn As Integer
        Public iERcdOff As Integer
        Public iCRcdOn As Integer
        Public iCRcdOff As Integer
        Public iDRcdOn As Integer
        Public iDRcdOff As Integer
        Public iEPcdOn As Integer
        Public iEPcdOff As Integer
        Public iCPcdOn As Integer
        Public iCPcdOff As Integer
        Public iDPcdOn As Integer
        Public iDPcdOff As Integer

    End Structure
    '''<summary>Kit Number request structure</summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitNumberRequest
        ''' <summary>
        ''' A VB Long is a 64-bit integer, so this request marshals to 8 bytes.
        ''' </summary>
        Public KitNo As Long
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure DisplayKitDetails
        ''' <summary>
        ''' Public, so callers can allocate KitData at exactly this length before marshalling.
        ''' </summary>
        Public Const cNoOfRec As Integer = 5
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public KitData() As KitData
        ''' <summary>
        ''' Trails the array, so its offset is five times the marshalled size of KitData.
        ''' </summary>
        Public SendComplete As Byte

    End Structure

    ''' <summary>
    ''' This structure stores the status details
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitStatusResponse
        Const cNoOfRec As Integer = 5
        ''' <summary>
        ''' The only field, so the block is exactly five NextStatusData records.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public NextStatusData() As NextStatusData

    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitExcpRecd
        Const cNoofRecs As Short = 50
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public kitExcpReceived() As ExceptionalReceived
        ''' <summary>
        ''' Trails the 50 records, so its offset depends on the marshalled size of
        ''' ExceptionalReceived.
        ''' </summary>
        Public isLastPkt As Short
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure AllKitRefNos
        ''' <summary>
        ''' At 2000 records this is the largest array count here, and the block is 2000 times the
        ''' RefNoDetail size plus the trailing Short. For example, a 10-byte element gives 2000 × 10
        ''' + 2 = 20,002 bytes.
        ''' </summary>
        Public Const cNoofRecs As Short = 2000
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public RefNoDetails() As RefNoDetail
        Public isLastPkt As Short
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Structure GetDate
        ''' <summary>
        ''' The only field, so the block's size and encoding follow the runtime's default
        ''' marshalling of a Date inside a structure.
        ''' </summary>
        Public DispatchDate As Date
    End Structure
    ''''' <summary>
    ''' check if email is unique of not
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure IfUnique
        ''' <summary>
        ''' Three one-byte fields at offsets 0, 1 and 2.
        ''' </summary>
        Public bEmail As Byte
        Public bPanNo As Byte
        Public bContactNo As Byte

        ''' <summary>
        ''' Sits at offset 4, not 3, because Pack 2 still aligns a 4-byte field to a 2-byte
        ''' boundary, which leaves one padding byte and makes the structure 8 bytes.
        ''' </summary>
        Public Segment As Int32
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ReasonCodes
        ''' <summary>
        ''' ReasonCodes and ReasonCodesC have the same single 4-byte layout, so which one a block
        ''' holds is decided only by the type it is marshalled into, not by its bytes.
        ''' </summary>
        Public ReasonCode As Int32
    End Structure
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ReasonCodesC
        Public ReasonCode As Int32
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ReasonMaster
        ''' <summary>
        ''' Public count of 30 Reasons per block, so the array can be allocated to match.
        ''' </summary>
        Public Const cNoOfRecs As Integer = 30
        ''' <summary>
        ''' A Short at offsets 0 to 1, so the records start at offset 2 with no padding under Pack
        ''' 2.
        ''' </summary>
        Public bsent As Short
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public Reasons() As Reasons
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure RejectOrNot
        ''' <summary>
        ''' The single Byte makes the whole marshalled structure one byte.
        ''' </summary>
        Public bStatus As Byte
    End Structure
#Region "kit status structures"
    '''<summary>
    '''structure of kit status
    ''' </summary>
    ''' <remarks></remarks>

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure Status
        ''' <summary>
        ''' Fifteen StatusMaster records, with sendcomplete placed after them.
        ''' </summary>
        Const cNoOfRecs As Integer = 15
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public StatusMaster() As StatusMaster
        Public sendcomplete As Byte
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure StatusArray
        Public Const cNoOfRecs As Short = 20
        ''' <summary>
        ''' A Byte at offset 0 ahead of the 20 records. If StatusDetails needs 2-byte alignment,
        ''' Pack 2 inserts one padding byte so the array starts at offset 2.
        ''' </summary>
        Public bsent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public StatusDetails() As StatusDetails
    End Structure
#End Region

#Region "KITRESPONSE PACKEGET From HO"
    'kit response structure for HO

    ''' <summary>
    ''' this structure stores the kit response
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitDetailResponse
        ''' <summary>
        ''' Four separate one-byte fields at offsets 0 to 3 make a 4-byte block, and reordering them
        ''' would swap the values the receiver reads for each kit category.
        ''' </summary>
        Public bstatus As Byte 'for normal kit
        Public bEstatus As Byte    ' for exceptional kit
        Public bCstatus As Byte 'for closed kit
        Public bDstatus As Byte ' for dispatch kit
    End Structure

#End Region

#Region "BlandkKit Details "
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure BlankKitDetails
        ''' <summary>
        ''' Twenty BlankKits records and nothing else, so the block is twenty times the element
        ''' size.
        ''' </summary>
        Public Const cNoofRecs As Integer = 20
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public BlankKits() As BlankKits

    End Structure

#End Region
#Region "Scan Details"
    ''' <summary>
    ''' this structure stores if scan details is sent
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanImage
        ''' <summary>
        ''' Also fixes the block layout: iID at offset 0, iSeqNo at 4, ImageData from 6 to 15005 and
        ''' SendComplete at 15006. Pack 2 then rounds the 15007 bytes up to 15008.
        ''' </summary>
        Const cNoOfRecs As Short = 15000  'size in bytes --KB
        Public iID As Integer       'Image ID(refId + timestamp)
        Public iSeqNo As Short      'sequence No
        ''' <summary>
        ''' Must hold 15000 bytes when marshalled. There is no separate length field, so all 15000
        ''' bytes are copied however many of them are filled.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public ImageData() As Byte
        Public SendComplete As Byte
    End Structure

    ''' <summary>
    ''' Numbering starts at 1, so the members run from NoScan = 1 to ScanAccepted = 5, and an
    ''' uninitialised eScanStatus holds 0, which matches no member.
    ''' </summary>
    Public Enum eScanStatus
        NoScan = 1
        ScanUploaded_Pending
        ScanRejected
        ScanReuploaded
        ScanAccepted
    End Enum

    ''' <summary>
    '''  'structure of scan details 
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanStatus
        ''' <summary>
        ''' Fifty ScanStatusData records per block, with SendComplete placed after them.
        ''' </summary>
        Public Const cNoOfRec As Short = 50
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public Data() As ScanStatusData
        Public SendComplete As Byte
    End Structure
#End Region

    ''' <summary>
    ''' this structure stores the kit id response
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitIDResponse
        Const cNoOfRec As Integer = 5
        ''' <summary>
        ''' Five KitIDs records, followed by SendComplete.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public kitID() As KitIDs
        Public SendComplete As Byte

    End Structure

    ''' <summary>
    ''' Pairs a ScanDetailsdata record with a file path. Unlike its neighbours, it has no
    ''' StructLayout attribute and no fixed-size array, and its String field has no fixed length.
    ''' </summary>
    Public Structure ScanDetData
        Public oScanDetailsdata As ScanDetailsdata
        Public FileFullPath As String
    End Structure
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure RMCodes
        Const cNoOfRecs As Short = 20
        ''' <summary>
        ''' A Byte at offset 0 ahead of 20 RMCodeArray records.
        ''' </summary>
        Public bSent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public RMCOdeARray() As RMCodeArray
    End Structure
    ''' <summary>
    ''' this structure stores the ld file transfer
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure LDFile
        Const cNoOfRecs As Short = 10
        ''' <summary>
        ''' Ten LDFileDetails records, followed by the two-byte isLastPkt.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public LDFileDetails() As LDFileDetails
        Public isLastPkt As Short

    End Structure

#Region "Report Details"
    ''' <summary>
    ''' this structure stores the report details
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure Reports
        Const cNoOfRecs As Short = 5
        ''' <summary>
        ''' A Byte ahead of five ReportDetails records.
        ''' </summary>
        Public bSent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public ReportDetails() As ReportDetails
    End Structure
#End Region


    ''' <summary>
    ''' this structure store the Kit when Scan Click/Received From HO
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure Res4Recdby2Ho
        ''' <summary>
        ''' Fifty KitDetails4RecdbyHO records followed by a two-byte isLastPkt, the same shape as
        ''' Res4KitSent2Ho but with a different element type.
        ''' </summary>
        Public Const cNoofRecs As Short = 50
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public KitData() As KitDetails4RecdbyHO
        Public isLastPkt As Short
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ClientCodeArray
        Public Const cnoofrecs As Short = 15
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cnoofrecs)> Public ClientCode() As ClientCode
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ClientCodesaveResp
        Public bsent As Byte
    End Structure

#Region "KitStatus"

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitReceviedDetails
        Public Const cNoofrecs As Integer = 50
        ''' <summary>
        ''' By default a Boolean in a structure marshals as a 4-byte value, so this field takes
        ''' offsets 0 to 3 and the 50 records start at offset 4.
        ''' </summary>
        Public bSent As Boolean

        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofrecs)> Public kitDetails() As KitReceviedDetailsArray

    End Structure

#End Region


    '''<summary>
    ''' this structure contains the kit details to be displayed at particular HO
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure Res4KitSent2Ho
        Public Const cNoofRecs As Short = 50
        ''' <summary>
        ''' Same shape as Res4Recdby2Ho, 50 records plus a trailing Short, but its
        ''' KitDetails4forDispatch elements make the block size differ.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public KitData() As KitDetails4forDispatch
        Public isLastPkt As Short
    End Structure
    ''' <summary>
    ''' this structure contains the kit quantity response
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitReceivedResponse
        Public Const cNoOfRecs As Integer = 10
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public KitReceivedDetails() As KitReceivedDetails
        ''' <summary>
        ''' A 4-byte Integer after the ten records, unlike the Byte or Short trailers in the other
        ''' structures.
        ''' </summary>
        Public iPktCnt As Integer
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure SetBranchKitStatus
        Public Const cNoOfRecs As Integer = 10
        ''' <summary>
        ''' Ten BranchKitStatus records with no flag field, so the block is exactly ten element
        ''' sizes.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public BranchKitStatus() As BranchKitStatus

    End Structure
#Region "BranchAllocation"
    ''' <summary>
    ''' this structure contains the Branch Allocations details
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure DisplayBrnchReqst
        Public Const cNoOfRecs As Short = 10
        ''' <summary>
        ''' A Byte at offset 0 ahead of ten BranchKits records.
        ''' </summary>
        Public bSent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public BranchKits() As BranchKits
    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure BranchCodes
        Public Const cNoOfRecs As Short = 10
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public BranchCode() As BranchCode
        ''' <summary>
        ''' A Short after the ten records, the reverse of the leading Byte in DisplayBrnchReqst, so
        ''' the two layouts cannot be read with one another's offsets.
        ''' </summary>
        Public bsent As Short
    End Structure
#End Region

    ''' <summary>
    ''' This structure stores State Details
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure States
        Public Const cNoOfRecs As Short = 30
        ''' <summary>
        ''' A Byte at offset 0 ahead of 30 State records.
        ''' </summary>
        Public bSent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public State() As State

    End Structure

#Region "BranchMaster"
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure BranchMaster
        Const cNoofRecs As Short = 10
        ''' <summary>
        ''' As in KitReceviedDetails, the Boolean marshals as 4 bytes by default, so the ten
        ''' Req4KitSent2Ho records start at offset 4.
        ''' </summary>
        Public bSent As Boolean
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public BranchData() As Req4KitSent2Ho
    End Structure
#End Region

    ''' <summary>
    '''  this structure contains the branch response as whether it is saved or not
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure BranchDetailResponse
        Public Const cNoOfRec As Integer = 5
        ''' <summary>
        ''' Five BranchData records, followed by SendComplete.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public BranchData() As BranchData
        Public SendComplete As Byte

    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure BankDetails
        Public Const cNoOfRec As Short = 250
        ''' <summary>
        ''' 250 BankData records in one block, followed by a one-byte SendComplete.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Public BankData() As BankData
        Public SendComplete As Byte

    End Structure
    ''' <summary>
    ''' this structure contains the kit update response as whether it is save or not
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure UpdateKitStatusResponse
        ''' <summary>
        ''' The single Byte makes the whole marshalled structure one byte.
        ''' </summary>
        Public status As Byte

    End Structure

#Region "Client activation details added 10062013"


    '''''''''''''code added 26072014 for HO change status on display in Branches

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure ClientActivationData
        ''' <summary>
        ''' Int16 is the same type as Short. Fifteen ClientData records follow the leading bSent
        ''' Byte.
        ''' </summary>
        Public Const cNoofRecs As Int16 = 15
        Public bSent As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=cNoofRecs)> Public ClientData() As ClientData


    End Structure
#End Region

End Module
