Imports System.Net.Sockets
Imports System.Text
Imports System.Runtime.InteropServices
Imports ClassLibrary
Imports ClientServer.mdlCommon
Imports System.Runtime.CompilerServices
Public Module mdlPointer

    ''' <summary>
    ''' Every record in this module is marshalled as a fixed byte image. Sequential with pack 1
    ''' places each field directly after the previous one, with no alignment gaps. Reordering,
    ''' retyping or inserting a field moves every later offset, and the bytes no longer line up with
    ''' the other side. ReqHeader is 60 bytes: 1+14+1+1+15+1+1+2, then three 8-byte channel IDs.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ReqHeader
        ''' <summary>
        ''' IDLen is offset 0, so the login ID bytes occupy offsets 1 to 14 and Reserved1 lands at
        ''' 15. Any tool that reads this header by offset depends on those exact positions.
        ''' </summary>
        Dim IDLen As Byte
        ''' <summary>
        ''' LoginID is 14 bytes in both headers but 15 in LoginReq, ChgPwdReq and ChgPwdResp. A
        ''' 15-character ID passes whole through those records but is cut to 14 here.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> Private _LoginID() As Byte
        Dim Reserved1 As Byte
        ''' <summary>
        ''' FELen sits at offset 16 and the FEUserID text at 17 to 31. Like IDLen, this length byte
        ''' is written only when the caller assigns it, never by the FEUserID setter.
        ''' </summary>
        Dim FELen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _FEUserID() As Byte
        ''' <summary>
        ''' ClientType is offset 32, ReqType 33 and ReqLen 34 to 35. These three are the last fields
        ''' the request and response headers share before their lengths differ in width.
        ''' </summary>
        Dim ClientType As Byte
        ''' <summary>
        ''' PointerMsgCds is declared As Byte, so the message type takes exactly one byte here. A
        ''' wider underlying type for the enum would shift ReqLen and all three channel IDs.
        ''' </summary>
        Dim ReqType As PointerMsgCds
        ''' <summary>
        ''' ReqLen is an unsigned 16-bit value, so it can state 0 to 65535. Storing a larger length
        ''' is not possible in this field.
        ''' </summary>
        Dim ReqLen As UInt16
        Property LoginID As String
            Get
                ' The whole 14-byte array, padding included, is handed to Byte2String. How the
                ' trailing spaces or an unset array come back is decided there, not in this
                ' property.
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                ' Every string setter in this module follows this rule: pad to one more than the
                ' array size, then cut back to exactly that size. "AB" becomes "AB" plus 12
                ' spaces, 14 bytes, and a 20-character ID keeps only its first 14. Padding to
                ' size+1 rather than size ensures Remove always has a character at the cut index,
                ' because String.Remove throws when the index is not inside the string. ASCII
                ' encoding gives one byte per character and turns non-ASCII characters into "?".
                ' Short values are filled with spaces, not zeros. A Nothing value throws
                ' NullReferenceException at PadRight. The IDLen byte is not touched and must be
                ' set separately.
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(15).Remove(14))
            End Set
        End Property
        Property FEUserID As String
            Get
                Return Byte2String(_FEUserID)
            End Get
            Set(value As String)
                ' The 15-byte width gives "TRADER1" (7 characters) 8 trailing spaces. A
                ' 15-character ID fills the array with no padding at all.
                _FEUserID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' The three channel IDs are declared after the properties but still sit right after ReqLen
        ''' in the layout. Only fields count, in declaration order, and properties add no bytes.
        ''' Moving a property changes nothing; moving a field changes the message.
        ''' </summary>
        Dim ChannelID_NC As Int64
        ''' <summary>
        ''' ChannelID_NC occupies offsets 36 to 43, this field 44 to 51 and ChannelID_BC 52 to 59,
        ''' which ends the 60-byte header. Each is a signed 8-byte value.
        ''' </summary>
        Dim ChannelID_ND As Int64
        Dim ChannelID_BC As Int64
        ''' <summary>
        ''' Writes all eleven values in field order, separated by commas, with the two texts read
        ''' back through their properties. Any exception is passed to ErrorLog and an empty string
        ''' is returned instead, so an empty result means formatting failed.
        ''' </summary>
        Public Overrides Function ToString() As String
            Try
                Dim AllValues As New StringBuilder
                ' IDLen is printed as a number next to the text. It is not used to shorten
                ' LoginID, so the two columns can disagree when the caller has not kept them in
                ' step.
                AllValues.Append(IDLen.ToString).Append(",").Append(LoginID).Append(",")
                AllValues.Append(Reserved1).Append(",").Append(FELen).Append(",").Append(FEUserID).Append(",").Append(ClientType).Append(",")
                AllValues.Append(ReqType).Append(",").Append(ReqLen).Append(",")
                AllValues.Append(ChannelID_NC).Append(",").Append(ChannelID_ND).Append(",").Append(ChannelID_BC)
                Return AllValues.ToString
            Catch ex As Exception
                ErrorLog(ex)
                Return String.Empty
            End Try
        End Function
    End Structure

    ''' <summary>
    ''' RespHeader is 68 bytes. Its first 34 bytes match ReqHeader field for field. After them come
    ''' a 4-byte RespLen, three 2-byte counts and the three 8-byte channel IDs.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure RespHeader
        ''' <summary>
        ''' Offsets 0 to 33 repeat ReqHeader exactly. For the login ID, user ID, client type and
        ''' message code, either header can be read at the same positions.
        ''' </summary>
        Dim IDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> Private _LoginID() As Byte
        Dim Reserved1 As Byte
        Dim FELen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _FEUserID() As Byte
        Dim ClientType As Byte
        ''' <summary>
        ''' RespType at offset 33 is the same one-byte message code that ReqType carries in
        ''' requests, drawn from PointerMsgCds.
        ''' </summary>
        Dim RespType As PointerMsgCds
        ''' <summary>
        ''' RespLen is 4 bytes while ReqLen in ReqHeader is 2, so the two headers diverge from this
        ''' offset on.
        ''' </summary>
        Dim RespLen As Integer
        ''' <summary>
        ''' RespLen sits at offsets 34 to 37, RespRecSize at 38 to 39, RespCnt at 40 to 41 and
        ''' ErrorCode at 42 to 43. The three counts are unsigned 16-bit, each ranging from 0 to
        ''' 65535.
        ''' </summary>
        Dim RespRecSize As UInt16
        Dim RespCnt As UInt16
        Dim ErrorCode As UInt16
        ''' <summary>
        ''' The channel IDs here sit at offsets 44, 52 and 60, eight bytes later than in ReqHeader.
        ''' The wider RespLen and the three counts account for the shift.
        ''' </summary>
        Dim ChannelID_NC As Int64
        Dim ChannelID_ND As Int64
        Dim ChannelID_BC As Int64
        Property LoginID As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(15).Remove(14))
            End Set
        End Property
        Property FEUserID As String
            Get
                Return Byte2String(_FEUserID)
            End Get
            Set(value As String)
                _FEUserID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' The line prints IDLen, LoginID, RespType, RespLen, the three counts and the channel IDs.
        ''' Reserved1, FELen, FEUserID and ClientType are not printed, so after the login ID the
        ''' columns do not line up with ReqHeader.ToString.
        ''' </summary>
        Public Overrides Function ToString() As String
            Try
                Dim AllValues As New StringBuilder
                AllValues.Append(IDLen.ToString).Append(",").Append(LoginID).Append(",").Append(RespType).Append(",").Append(RespLen).Append(",")

                AllValues.Append(RespRecSize).Append(",").Append(RespCnt).Append(",").Append(ErrorCode).Append(",")
                AllValues.Append(ChannelID_NC).Append(",").Append(ChannelID_ND).Append(",").Append(ChannelID_BC)
                Return AllValues.ToString
            Catch ex As Exception
                ErrorLog(ex)
                Return String.Empty
            End Try
        End Function
        ''' <summary>
        ''' Payload size is record size times record count: 5 records of 40 bytes give 200. A zero
        ''' count gives 0 whatever the record size. RespLen is not read here, so the two can
        ''' disagree without anything in this record noticing.
        ''' </summary>
        ReadOnly Property MsgLen As Integer
            Get
                ' Each UInt16 is widened to Integer before the multiply. For example, 1000 records
                ' of 2000 bytes give 2,000,000, where a product kept in 16 bits would overflow
                ' past 65535.
                Return CInt(RespRecSize) * CInt(RespCnt)
            End Get
        End Property
    End Structure


    ''' <summary>
    ''' ErrorMessage is 201 bytes. The length byte is separate from the 200-byte text, and the
    ''' setter does not fill it in.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ErrorMessage
        ''' <summary>
        ''' ErrLen is offset 0 and the text fills offsets 1 to 200.
        ''' </summary>
        Dim ErrLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _ErrorMessage() As Byte
        Property Message As String
            Get
                ' Byte2String receives all 200 bytes, including the space padding the setter
                ' added.
                Return Byte2String(_ErrorMessage)
            End Get
            Set(value As String)
                ' Text longer than 200 characters is cut; shorter text is padded with spaces to
                ' exactly 200 bytes.
                _ErrorMessage = Encoding.ASCII.GetBytes(value.PadRight(201).Remove(200))
            End Set
        End Property
        ''' <summary>
        ''' Unlike most records further down, this ToString is wrapped in Try. A formatting failure
        ''' is logged through ErrorLog and yields an empty string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Try
                Dim AllValues As New StringBuilder
                ' ErrLen is printed as a number in front of the text. It is not used to trim the
                ' message, so a short message still carries whatever padding Byte2String keeps.
                AllValues.Append(ErrLen.ToString).Append(",").Append(Message)
                Return AllValues.ToString
            Catch ex As Exception
                ErrorLog(ex)
                Return String.Empty
            End Try
        End Function
    End Structure

    ''' <summary>
    ''' LoginReq is 163 bytes. Each string is preceded by its own length byte, which the setters
    ''' below never fill in. The caller must set IDLen, Pwd1Len and the rest, because nothing here
    ''' keeps them in step with the text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure LoginReq
        ''' <summary>
        ''' The first three strings are 15 bytes behind their length bytes. LoginID sits at 1 to 15,
        ''' Pwd1 at 17 to 31 and Pwd2 at 33 to 47, then VerLen at 48 and the 10-byte Version at 49
        ''' to 58.
        ''' </summary>
        Dim IDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _LoginID() As Byte
        Dim Pwd1Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Pwd1() As Byte
        Dim Pwd2Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Pwd2() As Byte
        Dim VerLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _Version() As Byte
        ''' <summary>
        ''' Six reserved bytes, a 4-byte and a 2-byte field, sit between the version text and the
        ''' first check type. They must stay in place even when unused, or every later field moves.
        ''' </summary>
        Dim Reserved1 As Integer
        ''' <summary>
        ''' Reserved1 covers offsets 59 to 62 and this field 63 to 64, so ChkType1 falls at offset
        ''' 65.
        ''' </summary>
        Dim Reserved2 As UInt16
        ''' <summary>
        ''' ChkType1 is at 65, ChkType1InfoLen at 66 and the 10-byte info at 67 to 76. Each check
        ''' type is a plain byte with its own info length.
        ''' </summary>
        Dim ChkType1 As Byte
        Dim ChkType1InfoLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ChkType1Info() As Byte
        ''' <summary>
        ''' ChkType2 is at 77, its length byte at 78 and its 20-byte info at 79 to 98.
        ''' </summary>
        Dim ChkType2 As Byte
        Dim ChkType2InfoLen As Byte
        ''' <summary>
        ''' The second check info is 20 bytes wide, twice the first, so its setter pads to 21 and
        ''' cuts to 20.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ChkType2Info() As Byte
        ''' <summary>
        ''' From offset 99 the four trailing strings (client IP, server IP, ITS IP and machine ID)
        ''' take 16 bytes each, a length byte plus 15 of text. The last byte of the record is 162.
        ''' </summary>
        Dim ClIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ClientIP() As Byte
        Dim SrvIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ServerIP() As Byte
        Dim ITSIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ITSIP() As Byte
        Dim McIDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _MachineID() As Byte

        Property LoginID As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                ' Login IDs are 15 bytes here, one wider than in the headers. A 16-character ID
                ' keeps only its first 15 characters.
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Pwd1 As String
            Get
                Return Byte2String(_Pwd1)
            End Get
            Set(value As String)
                _Pwd1 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Pwd2 As String
            Get
                Return Byte2String(_Pwd2)
            End Get
            Set(value As String)
                _Pwd2 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Version As String
            Get
                Return Byte2String(_Version)
            End Get
            Set(value As String)
                _Version = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Property ChkType1Info As String
            Get
                Return Byte2String(_ChkType1Info)
            End Get
            Set(value As String)
                ' "ABC" becomes "ABC" plus 7 spaces. The info length byte just before it keeps
                ' whatever value it had.
                _ChkType1Info = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property ChkType2Info As String
            Get
                Return Byte2String(_ChkType2Info)
            End Get
            Set(value As String)
                _ChkType2Info = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Property ClientIP As String
            Get
                Return Byte2String(_ClientIP)
            End Get
            Set(value As String)
                ' The server IP, ITS IP and machine ID setters below use the same 15-byte width,
                ' so the four trailing strings are cut at the same length.
                _ClientIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ServerIP As String
            Get
                Return Byte2String(_ServerIP)
            End Get
            Set(value As String)
                _ServerIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ITSIP As String
            Get
                Return Byte2String(_ITSIP)
            End Get
            Set(value As String)
                _ITSIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property MachineID As String
            Get
                Return Byte2String(_MachineID)
            End Get
            Set(value As String)
                _MachineID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        ''' <summary>
        ''' Like the headers, this ToString catches formatting failures and returns an empty string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Try
                Dim AllValues As New StringBuilder
                AllValues.Append(IDLen.ToString).Append(",").Append(LoginID).Append(",").Append(Pwd1Len).Append(",").Append(Pwd1).Append(",")
                AllValues.Append(Pwd2Len).Append(",").Append(Pwd2).Append(",").Append(VerLen).Append(",").Append(Version).Append(",")
                AllValues.Append(Reserved1).Append(",").Append(Reserved2).Append(",").Append(ChkType1).Append(",").Append(ChkType1InfoLen).Append(",")
                AllValues.Append(ChkType1Info).Append(",").Append(ChkType2).Append(",").Append(ChkType2InfoLen).Append(",").Append(ChkType2Info).Append(",")
                AllValues.Append(ClIPLen).Append(",").Append(ClientIP).Append(",").Append(SrvIPLen).Append(",").Append(ServerIP).Append(",")
                AllValues.Append(ITSIPLen).Append(",").Append(ITSIP).Append(",").Append(McIDLen).Append(",").Append(MachineID).Append(",")

                Return AllValues.ToString
            Catch ex As Exception
                ErrorLog(ex)
                Return String.Empty
            End Try
        End Function
    End Structure

    ''' <summary>
    ''' LoginResp is 373 bytes. The additional message (100 bytes) and the popup message (200
    ''' bytes), each with its length byte, take the last 302 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure LoginResp
        ''' <summary>
        ''' IDLen sits at 0, the 14-byte LoginID at 1 to 14, and AcctType and UserType at 15 and 16.
        ''' The first time number then starts at offset 17.
        ''' </summary>
        Dim IDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> Private _LoginID() As Byte
        Dim AcctType As Byte
        Dim UserType As Byte
        ''' <summary>
        ''' The three times are kept as the 4-byte numbers that appear in the message. The Date
        ''' properties below convert through N2D and D2N on every access, so the layout never holds
        ''' a Date.
        ''' </summary>
        Dim _SysDateTime As Integer
        ''' <summary>
        ''' BadLoginCnt is a plain count at offsets 21 to 24, between _SysDateTime at 17 and
        ''' _LastModfTime at 25. Swapping it with a neighbour would make N2D read the count as a
        ''' time.
        ''' </summary>
        Dim BadLoginCnt As Integer
        Dim _LastModfTime As Integer
        Dim _LastAccessedTime As Integer
        ''' <summary>
        ''' These permission flags are plain bytes and print as numbers. AllowFastFeed and
        ''' AllowHoldingsMgn below are read and printed as characters, so the two groups cannot be
        ''' handled the same way.
        ''' </summary>
        Dim AllowNSECash As Byte
        ''' <summary>
        ''' AllowNSECash, AllowNSEFO and AllowBSECash sit at offsets 33, 34 and 35. BranchID follows
        ''' at 36 to 37 as an unsigned 16-bit value.
        ''' </summary>
        Dim AllowNSEFO As Byte
        Dim AllowBSECash As Byte
        Dim BranchID As UInt16
        ''' <summary>
        ''' The three channel IDs occupy offsets 38 to 61. They sit 2 bytes later than in
        ''' ReqHeader's own offsets, so values cannot be copied between the two records by position.
        ''' </summary>
        Dim ChannelID_NC As Int64
        Dim ChannelID_ND As Int64
        Dim ChannelID_BC As Int64
        ''' <summary>
        ''' DBNum is at 62 and AllowTotBuySellQty at 63. Reserved1 takes 64 to 65 and Reserved2
        ''' takes 66.
        ''' </summary>
        Dim DBNum As Byte
        Dim AllowTotBuySellQty As Byte
        Dim Reserved1 As Int16
        Dim Reserved2 As Byte
        ''' <summary>
        ''' Private fields are still part of the layout. These two bytes sit between Reserved2 and
        ''' Reserved3 and are reached only through the character properties below.
        ''' </summary>
        Private _AllowFastFeed As Byte
        ''' <summary>
        ''' _AllowFastFeed is at offset 67 and _AllowHoldingsMgn at 68. Reserved3 then takes 69 to
        ''' 70.
        ''' </summary>
        Private _AllowHoldingsMgn As Byte
        Dim Reserved3 As Int16
        ''' <summary>
        ''' AddMsgLen at offset 71 is one of the two bytes Success reads. The message text follows
        ''' at 72 to 171.
        ''' </summary>
        Dim AddMsgLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _AddMsg() As Byte
        ''' <summary>
        ''' PopupMsgLen at offset 172 is the other byte Success reads. The popup text fills offsets
        ''' 173 to 372, the end of the record.
        ''' </summary>
        Dim PopupMsgLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _PopupMsg() As Byte
        Property LoginID As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(15).Remove(14))
            End Set
        End Property
        Property SysDateTime As Date
            Get
                ' Each read runs N2D on the stored number; nothing is cached, so two reads convert
                ' twice.
                Return N2D(_SysDateTime)
            End Get
            Set(value As Date)
                ' D2N turns the Date into the 4-byte number at the moment of setting. Any part of
                ' the Date that D2N does not encode cannot come back through the getter.
                _SysDateTime = D2N(value)
            End Set
        End Property
        Property LastModfTime As Date
            Get
                Return N2D(_LastModfTime)
            End Get
            Set(value As Date)
                _LastModfTime = D2N(value)
            End Set
        End Property
            ''' <summary>
            ''' LastAccessedTime follows the same N2D and D2N path as the other two times, reading
            ''' offsets 29 to 32.
            ''' </summary>
            Property LastAccessedTime As Date
            Get
                Return N2D(_LastAccessedTime)
            End Get
            Set(value As Date)
                _LastAccessedTime = D2N(value)
            End Set
        End Property
        Property AllowFastFeed As String
            Get
                ' Chr maps 0 to 127 as ASCII. Codes 128 to 255 go through the current ANSI code
                ' page, so those bytes can show as different characters under different regional
                ' settings.
                Return Chr(_AllowFastFeed)
            End Get
            Set(value As String)
                ' Only the first character of the string is stored. An empty string or Nothing
                ' makes Asc throw ArgumentException. A character whose code is above 255 in the
                ' current code page does not fit the byte and raises OverflowException.
                _AllowFastFeed = Asc(value)
            End Set
        End Property
        Property AllowHoldingsMgn As String
            Get
                ' A new record holds byte 0 here, which reads back as Chr(0). The result is a
                ' one-character string, not an empty one.
                Return Chr(_AllowHoldingsMgn)
            End Get
            Set(value As String)
                _AllowHoldingsMgn = Asc(value)
            End Set
        End Property
        Property AddMsg As String
            Get
                Return Byte2String(_AddMsg)
            End Get
            Set(value As String)
                ' Setting AddMsg leaves AddMsgLen as it was, so Success keeps its previous answer
                ' until the length byte is also changed.
                _AddMsg = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property PopupMsg As String
            Get
                Return Byte2String(_PopupMsg)
            End Get
            Set(value As String)
                ' A 200-character popup text fills the array exactly. As with AddMsg, PopupMsgLen
                ' must be set separately for Success to reflect it.
                _PopupMsg = Encoding.ASCII.GetBytes(value.PadRight(201).Remove(200))
            End Set
        End Property
        ''' <summary>
        ''' Unlike the header records, this ToString has no Try block, so any exception raised while
        ''' formatting reaches the caller.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Byte fields such as IDLen, AcctType and UserType print as numbers. The reserved
            ' fields and DBNum's neighbours Reserved1 to Reserved3 are left out of the line.
            AllValues.Append(IDLen).Append(",").Append(LoginID).Append(",").Append(AcctType).Append(",").Append(UserType).Append(",")
            ' "MMM" uses the current culture's abbreviated month names, so the same record prints
            ' differently under different locales.
            AllValues.Append(SysDateTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(BadLoginCnt).Append(",")
            ' Each of the three times goes through N2D before formatting, so the printed value is
            ' the converted Date, not the stored number.
            AllValues.Append(LastModfTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(LastAccessedTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(AllowNSECash).Append(",")
            AllValues.Append(AllowNSEFO).Append(",").Append(AllowBSECash).Append(",").Append(BranchID).Append(",")
            AllValues.Append(ChannelID_NC).Append(",").Append(ChannelID_ND).Append(",").Append(ChannelID_BC).Append(",")
            ' AllowFastFeed and AllowHoldingsMgn are appended as characters. A zero byte therefore
            ' puts a NUL character into the line, not the digit 0.
            AllValues.Append(DBNum).Append(",").Append(AllowTotBuySellQty).Append(",").Append(AllowFastFeed).Append(",")
            AllValues.Append(AllowHoldingsMgn).Append(",").Append(AddMsgLen).Append(",").Append(AddMsg).Append(",")
            AllValues.Append(PopupMsgLen).Append(",").Append(PopupMsg)
            Return AllValues.ToString
        End Function
        ''' <summary>
        ''' Login counts as successful only when both message lengths are zero. Any text in the
        ''' additional or popup message makes this False, however the other fields look. Only the
        ''' two length bytes are read, not the text itself.
        ''' </summary>
        ReadOnly Property Success As Boolean
            Get
                ' For example, AddMsgLen 0 with PopupMsgLen 12 returns False, and only 0 and 0
                ' return True.
                Return (PopupMsgLen = 0 AndAlso AddMsgLen = 0)
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' ChgPwdReq is nine length-prefixed 15-byte strings, 144 bytes in all: login ID, the two
    ''' current passwords, the two new ones, the three IP addresses and the machine ID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ChgPwdReq
        ''' <summary>
        ''' Each length byte and its text make a 16-byte pair. The length bytes fall at offsets 0,
        ''' 16, 32, 48, 64, 80, 96, 112 and 128, and the last text ends at 143.
        ''' </summary>
        Dim IDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _LoginID() As Byte
        Dim Pwd1Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Pwd1() As Byte
        Dim Pwd2Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Pwd2() As Byte
        ''' <summary>
        ''' NewPwd1Len is at 48 with its text at 49 to 63. NewPwd2Len is at 64 with its text at 65
        ''' to 79, directly after the two current passwords.
        ''' </summary>
        Dim NewPwd1Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _NewPwd1() As Byte
        Dim NewPwd2Len As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _NewPwd2() As Byte
        Dim ClIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ClientIP() As Byte
        Dim SrvIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ServerIP() As Byte
        Dim ITSIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ITSIP() As Byte
        Dim McIDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _MachineID() As Byte
        Property LoginID As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                ' Login IDs are 15 bytes in this request, as in LoginReq, so the same ID is cut at
                ' the same length in both.
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Pwd1 As String
            Get
                Return Byte2String(_Pwd1)
            End Get
            Set(value As String)
                _Pwd1 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Pwd2 As String
            Get
                Return Byte2String(_Pwd2)
            End Get
            Set(value As String)
                _Pwd2 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property NewPwd1 As String
            Get
                Return Byte2String(_NewPwd1)
            End Get
            Set(value As String)
                ' A 16-character new password keeps only its first 15 characters, and NewPwd1Len
                ' is not updated to match.
                _NewPwd1 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property NewPwd2 As String
            Get
                Return Byte2String(_NewPwd2)
            End Get
            Set(value As String)
                _NewPwd2 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ClientIP As String
            Get
                Return Byte2String(_ClientIP)
            End Get
            Set(value As String)
                _ClientIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ServerIP As String
            Get
                Return Byte2String(_ServerIP)
            End Get
            Set(value As String)
                _ServerIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ITSIP As String
            Get
                Return Byte2String(_ITSIP)
            End Get
            Set(value As String)
                _ITSIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property MachineID As String
            Get
                Return Byte2String(_MachineID)
            End Get
            Set(value As String)
                _MachineID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Try
                Dim AllValues As New StringBuilder
                ' Like LoginReq.ToString, the line ends with a comma after MachineID, and
                ' exceptions are logged and turned into an empty string.
                AllValues.Append(IDLen.ToString).Append(",").Append(LoginID).Append(",").Append(Pwd1Len).Append(",").Append(Pwd1).Append(",")
                AllValues.Append(Pwd2Len).Append(",").Append(Pwd2).Append(",").Append(NewPwd1Len).Append(",").Append(NewPwd1).Append(",")
                AllValues.Append(NewPwd2Len).Append(",").Append(NewPwd2).Append(",")
                AllValues.Append(ClIPLen).Append(",").Append(ClientIP).Append(",").Append(SrvIPLen).Append(",").Append(ServerIP).Append(",")
                AllValues.Append(ITSIPLen).Append(",").Append(ITSIP).Append(",").Append(McIDLen).Append(",").Append(MachineID).Append(",")
                Return AllValues.ToString
            Catch ex As Exception
                ErrorLog(ex)
                Return String.Empty
            End Try
        End Function
    End Structure

    ''' <summary>
    ''' ChgPwdResp is 68 bytes: a length byte and 15-byte login ID, a status byte, then a length
    ''' byte and 50-byte status text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ChgPwdResp
        ''' <summary>
        ''' IDLen is at 0, LoginID at 1 to 15, Status at 16, StLen at 17 and the status text at 18
        ''' to 67.
        ''' </summary>
        Dim IDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _LoginID() As Byte
        Dim Status As Byte
        Dim StLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _StatusStr() As Byte
        Property LoginID As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(value As String)
                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property StatusStr As String
            Get
                Return Byte2String(_StatusStr)
            End Get
            Set(value As String)
                ' The status text is 50 bytes wide; a 51st character and beyond are dropped.
                _StatusStr = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' Only status 0 counts as success. The status text is not consulted, so text in StatusStr
        ''' alongside status 0 still reads as success.
        ''' </summary>
        ReadOnly Property Success As Boolean
            Get
                ' Any nonzero byte, 1 through 255, returns False.
                Return (Status = 0)
            End Get
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' There is no Try here, so an exception while formatting reaches the caller.
            AllValues.Append(IDLen).Append(",").Append(LoginID).Append(",").Append(Status).Append(",").Append(StLen).Append(",")
            AllValues.Append(StatusStr)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ScripMgnReq is 5 bytes: one exchange byte and a 4-byte scrip code.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ScripMgnReq
        ''' <summary>
        ''' Single-character codes such as the exchange are kept as one raw byte, and the Char
        ''' property converts with Chr and Asc. Every underscore byte paired with a Char property in
        ''' this module works the same way.
        ''' </summary>
        Dim _Exch As Byte
        ''' <summary>
        ''' Pack 1 keeps this Integer at offsets 1 to 4. Default alignment would push it to offset 4
        ''' and grow the record from 5 to 8 bytes.
        ''' </summary>
        Dim ScripCode As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                ' Asc of a Char returns its code in the current code page; a code above 255 cannot
                ' be stored in the byte and raises OverflowException. A default record holds byte
                ' 0, which reads back as Chr(0), not a space.
                _Exch = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Exch is appended as a character. Exchange byte 78 and scrip 500325 give "N,500325".
            Return AllValues.Append(Exch).Append(",").Append(ScripCode).ToString
        End Function
    End Structure

    ''' <summary>
    ''' ScripMgnResp is 11 bytes, and the margin is its last 4 bytes, an Integer in hundredths.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ScripMgnResp
        ''' <summary>
        ''' _Exch is at 0, ScripCode at 1 to 4, _ScripCat at 5 and _ExchType at 6.
        ''' </summary>
        Dim _Exch As Byte
        Dim ScripCode As Integer
        Dim _ScripCat As Byte
        Dim _ExchType As Byte
        ''' <summary>
        ''' _Margin occupies offsets 7 to 10 and is declared as a plain field. Code that writes it
        ''' directly bypasses the scaling in Margin.
        ''' </summary>
        Dim _Margin As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ScripCat As Char
            Get
                Return Chr(_ScripCat)
            End Get
            Set(value As Char)
                _ScripCat = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property

        ''' <summary>
        ''' The margin is held on the wire as a whole number of hundredths in 4 bytes, so a stored
        ''' 12345 reads as 123.45. The division runs in Double and is then narrowed to Single.
        ''' Single keeps about seven significant digits, so large margins can lose the last cent.
        ''' </summary>
        Property Margin As Single
            Get
                ' A negative count such as -50 reads as -0.5, and 0 reads as 0.
                Return _Margin / 100
            End Get
            Set(value As Single)
                ' Multiplying by 100 and storing into an Integer rounds to the nearest hundredth
                ' instead of truncating. For example, 12.3456 becomes 1234.56 and is stored as
                ' 1235. Visual Basic rounds exact halves to the even neighbour. A value above
                ' about 21,474,836.47 does not fit and raises OverflowException.
                _Margin = value * 100
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ScripCode).Append(",").Append(ScripCat).Append(",").Append(ExchType).Append(",")
            ' The scaled Single is printed, not the stored hundredths, so a stored 12345 appears
            ' as 123.45 in the current culture's number format.
            AllValues.Append(Margin)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' VerifyTrader is 99 bytes. The three reserved strings and their length bytes take the last 48
    ''' bytes and must stay in the layout even when blank.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure VerifyTrader
        ''' <summary>
        ''' FELen is at 0, FEUserID at 1 to 15, FEUserType at 16, BranchID at 17 to 18, TraderIDLen
        ''' at 19, TraderID at 20 to 34, ClIPLen at 35 and ClientIP at 36 to 50.
        ''' </summary>
        Dim FELen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _FEUserID() As Byte
        Dim FEUserType As Byte
        ''' <summary>
        ''' BranchID is unsigned 16-bit, 0 to 65535, and sits unaligned at offset 17 because of pack
        ''' 1.
        ''' </summary>
        Dim BranchID As UInt16
        Dim TraderIDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _TraderID() As Byte
        Dim ClIPLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _ClientIP() As Byte
        ''' <summary>
        ''' The reserved pairs sit at 51 to 66, 67 to 82 and 83 to 98, a length byte then 15 bytes
        ''' of text each.
        ''' </summary>
        Dim Reserved1 As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Reserved2() As Byte
        Dim Reserved3 As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Reserved4() As Byte
        Dim Reserved5 As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _Reserved6() As Byte

        Property FEUserID As String
            Get
                Return Byte2String(_FEUserID)
            End Get
            Set(value As String)
                _FEUserID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property TraderID As String
            Get
                Return Byte2String(_TraderID)
            End Get
            Set(value As String)
                _TraderID = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property ClientIP As String
            Get
                Return Byte2String(_ClientIP)
            End Get
            Set(value As String)
                _ClientIP = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        ''' <summary>
        ''' Reserved text still goes through the fixed-width setter, so the array is exactly 15
        ''' bytes whenever it is set.
        ''' </summary>
        Property Reserved2 As String
            Get
                Return Byte2String(_Reserved2)
            End Get
            Set(value As String)
                _Reserved2 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Reserved4 As String
            Get
                Return Byte2String(_Reserved4)
            End Get
            Set(value As String)
                _Reserved4 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Reserved6 As String
            Get
                Return Byte2String(_Reserved6)
            End Get
            Set(value As String)
                _Reserved6 = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Every field is printed, the reserved ones included. There is no Try, so formatting
            ' errors reach the caller.
            AllValues.Append(FELen).Append(",").Append(FEUserID).Append(",").Append(FEUserType).Append(",").Append(BranchID).Append(",")
            AllValues.Append(TraderIDLen).Append(",").Append(TraderID).Append(",").Append(ClIPLen).Append(",").Append(ClientIP).Append(",")
            AllValues.Append(Reserved1).Append(",").Append(Reserved2).Append(",").Append(Reserved3).Append(",").Append(Reserved4).Append(",")
            AllValues.Append(Reserved5).Append(",").Append(Reserved6)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ITSTraderListReply is 53 bytes. The trader ID here is 14 bytes and the name 29, and the
    ''' setters cut to those widths.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ITSTraderListReply
        ''' <summary>
        ''' TraderIDLen is at 0, TraderID at 1 to 14, AcctType at 15, TNLen at 16, TraderName at 17
        ''' to 45 and Reserved at 46.
        ''' </summary>
        Dim TraderIDLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> Private _TraderID() As Byte
        Dim AcctType As Byte
        Dim TNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=29)> Private _TraderName() As Byte
        Dim Reserved As Byte
        Dim AllowNSECurrency As Byte
        ''' <summary>
        ''' AllowNSECurrency is at 47, BranchID at 48 to 49, then the cash, derivatives and BSE cash
        ''' flags at 50, 51 and 52. The flags are split by BranchID, so they are not one contiguous
        ''' run.
        ''' </summary>
        Dim BranchID As UInt16
        Dim AllowNSECash As Byte
        Dim AllowNSEDeriv As Byte
        Dim AllowBSECash As Byte
        Property TraderID As String
            Get
                Return Byte2String(_TraderID)
            End Get
            Set(value As String)
                ' The trader ID is 14 bytes here, one narrower than in VerifyTrader, so a
                ' 15-character ID loses its last character.
                _TraderID = Encoding.ASCII.GetBytes(value.PadRight(15).Remove(14))
            End Set
        End Property
        Property TraderName As String
            Get
                Return Byte2String(_TraderName)
            End Get
            Set(value As String)
                ' A 29-character name fills the array exactly; a 30-character one loses its last
                ' character.
                _TraderName = Encoding.ASCII.GetBytes(value.PadRight(30).Remove(29))
            End Set
        End Property
        ''' <summary>
        ''' Exceptions are not caught here; a failure while formatting reaches the caller.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Reserved is not printed. The line carries the flags and BranchID in field order from
            ' AllowNSECurrency on.
            AllValues.Append(TraderIDLen).Append(",").Append(TraderID).Append(",").Append(AcctType).Append(",")
            AllValues.Append(TNLen).Append(",").Append(TraderName).Append(",").Append(AllowNSECurrency).Append(",")
            AllValues.Append(BranchID).Append(",").Append(AllowNSECash).Append(",").Append(AllowNSEDeriv).Append(",")
            AllValues.Append(AllowBSECash)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ReportsReq is 8 bytes: two 4-byte time numbers, start then end, converted through N2D and
    ''' D2N.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ReportsReq
        ''' <summary>
        ''' _StartTime is at offsets 0 to 3 and _EndTime at 4 to 7. Which value is the start is
        ''' fixed only by field order.
        ''' </summary>
        Dim _StartTime As Integer
        Dim _EndTime As Integer
        Property StartTime As Date
            Get
                Return N2D(_StartTime)
            End Get
            Set(value As Date)
                _StartTime = D2N(value)
            End Set
        End Property
        Property EndTime As Date
            Get
                Return N2D(_EndTime)
            End Get
            Set(value As Date)
                _EndTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Both times use the same fixed format, so the line is the start time, one comma, then
            ' the end time.
            AllValues.Append(StartTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(EndTime.ToString("dd-MMM-yy HH:mm:ss"))
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' TradeRep is 90 bytes. Its scrip name is 50 bytes, wider than the 12-byte name in the cash
    ''' order and confirmation messages.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure TradeRep
        ''' <summary>
        ''' _Exch is at 0, _ExchType at 1, ScripCode at 2 to 5, SNLen at 6, ScripName at 7 to 56 and
        ''' _BuySell at 57.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        ''' <summary>
        ''' Qty is at 58 to 61 and Rate at 62 to 65. Rate is a raw 4-byte Single, not a count of
        ''' hundredths, so no scaling applies.
        ''' </summary>
        Dim Rate As Single
        Dim OrgQty As Integer
        Dim PendQty As Integer
        ''' <summary>
        ''' OrgQty and PendQty precede this field at 66 and 70. ExchOrdID takes 74 to 81, ExchTrdID
        ''' 82 to 85 and the trade time 86 to 89.
        ''' </summary>
        Dim ExchOrdID As Int64
        Dim ExchTrdID As Integer
        Dim _ExchTrdTime As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                ' A 50-character scrip name fills the field with no padding; longer names are cut
                ' at 50.
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property ExchTrdTime As Date
            Get
                Return N2D(_ExchTrdTime)
            End Get
            Set(value As Date)
                _ExchTrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' SNLen is printed as a number. ScripName follows as read through Byte2String, not
            ' shortened to SNLen.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",")
            ' Single values are formatted with the current culture's number format. Where the
            ' decimal separator is a comma, a rate such as 101.5 is written with a comma and reads
            ' as two columns to anything splitting on commas.
            AllValues.Append(Rate).Append(",").Append(OrgQty).Append(",").Append(PendQty).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchTrdID).Append(",").Append(ExchTrdTime.ToString("dd-MMM-yy HH:mm:ss"))
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' OrderRep uses the 50-byte scrip name and a 20-byte status text, each preceded by a length
    ''' byte that the setters do not fill in.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure OrderRep
        ''' <summary>
        ''' The header part matches TradeRep: codes at 0 to 5, SNLen at 6, ScripName at 7 to 56,
        ''' _BuySell at 57, Qty at 58 to 61, then _AtMkt at 62.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        ''' <summary>
        ''' Rate is at 63 to 66, _WithSL at 67 and TriggerRate at 68 to 71. TriggerRate is a raw
        ''' Single like Rate.
        ''' </summary>
        Dim TriggerRate As Single
        Dim _SLTriggered As Byte
        Dim TradedQty As Integer
        Dim PendQty As Integer
        ''' <summary>
        ''' TradedQty and PendQty sit at 73 and 77, BrokerOrdID at 81 to 84 and _BrokerOrdTime at 85
        ''' to 88. The broker ID is 4 bytes while ExchOrdID is 8.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' StLen is at 101, the 20-byte status text at 102 to 121, and _AHStatus at 122 ends the
        ''' 123-byte record.
        ''' </summary>
        Dim StLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Status() As Byte
        Dim _AHStatus As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property Status As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(value As String)
                ' "OPEN" becomes "OPEN" plus 16 spaces; StLen is not changed.
                _Status = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        ''' <summary>
        ''' Columns here do not follow field order: SLTriggered is printed before TriggerRate, and
        ''' BrokerOrdID before TradedQty. Anything splitting this line must follow the Append order.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' The first columns follow field order through Rate and WithSL. After that the order
            ' departs from the layout, as the comment above describes.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(Status).Append(",").Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ActivityLog matches OrderRep up to SLTriggered. After that the broker order fields come
    ''' first, and TradedQty and PendQty move to the end behind ReqType and OldOrdQty.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ActivityLog
        ''' <summary>
        ''' Offsets 0 to 72 match OrderRep through _SLTriggered. BrokerOrdID then starts at 73
        ''' instead of TradedQty, so the two records diverge from that point.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim _SLTriggered As Byte
        Dim BrokerOrdID As Integer
        ''' <summary>
        ''' _BrokerOrdTime is at 77 to 80, ExchOrdID at 81 to 88 and _ExchOrdTime at 89 to 92.
        ''' </summary>
        Dim _BrokerOrdTime As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' StLen is at 93 and the 19-byte status at 94 to 112.
        ''' </summary>
        Dim StLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=19)> Private _Status() As Byte
        ''' <summary>
        ''' _ReqType at 113 is a single character read with Chr. It is not the PointerMsgCds code
        ''' carried in ReqHeader.
        ''' </summary>
        Dim _ReqType As Byte
        Dim OldOrdQty As Integer
        Dim TradedQty As Integer
        ''' <summary>
        ''' OldOrdQty sits at 114, TradedQty at 118 and PendQty at 122 to 125, which ends the
        ''' 126-byte record.
        ''' </summary>
        Dim PendQty As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property Status As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(value As String)
                ' Status is 19 bytes here, one less than in OrderRep, so this setter pads to 20
                ' and cuts to 19.
                _Status = Encoding.ASCII.GetBytes(value.PadRight(20).Remove(19))
            End Set
        End Property
        Property ReqType As Char
            Get
                Return Chr(_ReqType)
            End Get
            Set(value As Char)
                _ReqType = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' The line prints SLTriggered before TriggerRate, as OrderRep does. Unlike
            ' OrderRep.ToString, it also prints StLen before the status text.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(StLen).Append(",").Append(Status).Append(",").Append(ReqType).Append(",").Append(OldOrdQty).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' AHOrderRep starts directly with the 14-byte trader ID, with no length byte before it. The
    ''' order request code that follows does have its own length byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure AHOrderRep
        ''' <summary>
        ''' TraderID is at offsets 0 to 13, AcctType at 14, ORCLen at 15 and OrdReqCode at 16 to 30.
        ''' The order fields start at 31.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> Private _TraderID() As Byte
        Dim AcctType As Byte
        Dim ORCLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Private _OrdReqCode() As Byte
        Dim _Exch As Byte
        Dim _ExchType As Byte
        ''' <summary>
        ''' _Exch and _ExchType are at 31 and 32, ScripCode at 33 to 36, SNLen at 37 and ScripName
        ''' at 38 to 87.
        ''' </summary>
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        ''' <summary>
        ''' BuySell, Qty, AtMkt, Rate, WithSL and TriggerRate fill 88 to 102. ExchOrdID then takes
        ''' 103 to 110 and _ExchOrdTime 111 to 114.
        ''' </summary>
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' DiscQty is at 115 to 118.
        ''' </summary>
        Dim DiscQty As Integer
        ''' <summary>
        ''' The three channel IDs take 119 to 142, ending the 143-byte record.
        ''' </summary>
        Dim ChannelID_NC As Int64
        Dim ChannelID_ND As Int64
        Dim ChannelID_BC As Int64
        Property TraderID As String
            Get
                Return Byte2String(_TraderID)
            End Get
            Set(value As String)
                ' With no length byte in front, the 14 bytes written here are the only sign of the
                ' ID's extent. Short IDs carry trailing spaces to offset 13.
                _TraderID = Encoding.ASCII.GetBytes(value.PadRight(15).Remove(14))
            End Set
        End Property
        Property OrdReqCode As String
            Get
                Return Byte2String(_OrdReqCode)
            End Get
            Set(value As String)
                ' The order request code is 15 bytes, so a 16-character code keeps its first 15
                ' characters. ORCLen is left unchanged.
                _OrdReqCode = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' TraderID opens the line with no length column before it, unlike the other records,
            ' which print each length byte first.
            AllValues.Append(TraderID).Append(",").Append(AcctType).Append(",").Append(ORCLen).Append(",").Append(OrdReqCode).Append(",")
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(DiscQty).Append(",").Append(ChannelID_NC).Append(",").Append(ChannelID_ND).Append(",").Append(ChannelID_BC)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' HoldingsRep is 79 bytes: two 4-byte exchange codes, a length byte and 50-byte name, and five
    ''' 4-byte quantities. The name has no property in this record, so only the raw array holds it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure HoldingsRep
        ''' <summary>
        ''' NSECode is at 0 to 3 and BSECode at 4 to 7, the reverse of NSEBSEMap, which puts the BSE
        ''' code first.
        ''' </summary>
        Dim NSECode As Integer
        Dim BSECode As Integer
        ''' <summary>
        ''' SNLen is at 8 and the 50-byte name at 9 to 58.
        ''' </summary>
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ScripName() As Byte
        ''' <summary>
        ''' The five quantities follow at 59, 63, 67, 71 and 75, each a 4-byte signed Integer.
        ''' </summary>
        Dim TotalQty As Integer
        Dim SoldQty As Integer
        Dim BenQty As Integer
        Dim ExchRcvQty As Integer
        Dim DPQty As Integer
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder

            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' HoldingsValRep is 21 bytes. The previous close is an Integer in hundredths, read and written
    ''' the same way as ScripMgnResp.Margin.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure HoldingsValRep
        ''' <summary>
        ''' SNLen is at 0, ScripName at 1 to 12, Qty at 13 to 16 and _PrevClose at 17 to 20.
        ''' </summary>
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim Qty As Integer
        ''' <summary>
        ''' _PrevClose is Private, unlike Qty, so outside code reaches it only through the scaled
        ''' PrevClose property.
        ''' </summary>
        Private _PrevClose As Integer
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                ' The 12-byte name matches the cash order records, not the 50-byte name in
                ' HoldingsRep.
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property PrevClose As Single
            Get
                ' A stored 25075 reads as 250.75. The result is narrowed to Single, so very large
                ' prices can lose the last cent.
                Return _PrevClose / 100
            End Get
            Set(value As Single)
                _PrevClose = value * 100
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Qty prints as the raw count, while PrevClose prints after division by 100.
            AllValues.Append(SNLen).Append(",").Append(ScripName).Append(",").Append(Qty).Append(",").Append(PrevClose)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' MarginRep is sixteen 8-byte fields, 128 bytes. All fields are private and reached only
    ''' through the scaled properties. The last two fields have no property but still occupy 16
    ''' bytes; removing them would shorten the record.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure MarginRep
        ''' <summary>
        ''' Each field is 8 bytes, so their offsets run 0, 8, 16 and on up to 120. OpeningMargin is
        ''' at 0, AvailableMargin at 32, MFdebit at 72 and HoldingsMargin at 104.
        ''' </summary>
        Private _OpeningMargin As Int64
        Private _AdditionalMargin As Int64
        Private _MarginForOpenPos As Int64
        Private _MarginForPendOrder As Int64
        Private _AvailableMargin As Int64
        Private _LedgerBalance As Int64
        Private _T1Short As Int64
        Private _T2Short As Int64
        Private _Withdrawable As Int64
        Private _MFdebit As Int64
        Private _FOBalance As Int64
        Private _FOMgnPayable As Int64
        Private _FOExcessCol As Int64
        Private _HoldingsMargin As Int64
        ''' <summary>
        ''' _Junk1 and _Junk2 sit at 112 and 120.
        ''' </summary>
        Private _Junk1 As Int64
        Private _Junk2 As Int64
        ''' <summary>
        ''' Every margin figure is a signed 8-byte count of hundredths exposed as Double. A stored
        ''' 150000 reads as 1500, and -2550 reads as -25.5. Setting 1500.004 stores 150000, because
        ''' the product is rounded to the nearest whole hundredth.
        ''' </summary>
        Property OpeningMargin As Double
            Get
                ' Dividing an Int64 by 100 with / gives a Double. Stored counts beyond 2^53, about
                ' 9.0e15 hundredths, do not convert exactly.
                Return _OpeningMargin / 100
            End Get
            Set(value As Double)
                ' 0.29 * 100 is 28.999999999999996 in Double, and the conversion rounds it to 29
                ' where truncation would store 28. Values beyond about 92 trillion do not fit
                ' Int64 and raise OverflowException.
                _OpeningMargin = value * 100
            End Set
        End Property
        Property AdditionalMargin As Double
            Get
                Return _AdditionalMargin / 100
            End Get
            Set(value As Double)
                _AdditionalMargin = value * 100
            End Set
        End Property
        Property MarginForOpenPos As Double
            Get
                Return _MarginForOpenPos / 100
            End Get
            Set(value As Double)
                _MarginForOpenPos = value * 100
            End Set
        End Property
        Property MarginForPendOrder As Double
            Get
                Return _MarginForPendOrder / 100
            End Get
            Set(value As Double)
                _MarginForPendOrder = value * 100
            End Set
        End Property
        Property AvailableMargin As Double
            Get
                Return _AvailableMargin / 100
            End Get
            Set(value As Double)
                ' AvailableMargin follows the same scaling. A stored 0 reads as 0, and setting
                ' 0.004 rounds to a stored 0.
                _AvailableMargin = value * 100
            End Set
        End Property
        Property LedgerBalance As Double
            Get
                Return _LedgerBalance / 100
            End Get
            Set(value As Double)
                ' The signed field allows negative balances: -12345 reads as -123.45, and setting
                ' -123.456 stores -12346.
                _LedgerBalance = value * 100
            End Set
        End Property
        Property T1Short As Double
            Get
                Return _T1Short / 100
            End Get
            Set(value As Double)
                _T1Short = value * 100
            End Set
        End Property
        Property T2Short As Double
            Get
                Return _T2Short / 100
            End Get
            Set(value As Double)
                _T2Short = value * 100
            End Set
        End Property
        Property Withdrawable As Double
            Get
                Return _Withdrawable / 100
            End Get
            Set(value As Double)
                _Withdrawable = value * 100
            End Set
        End Property
        Property MFdebit As Double
            Get
                Return _MFdebit / 100
            End Get
            Set(value As Double)
                _MFdebit = value * 100
            End Set
        End Property
        Property FOBalance As Double
            Get
                Return _FOBalance / 100
            End Get
            Set(value As Double)
                _FOBalance = value * 100
            End Set
        End Property
        Property FOMgnPayable As Double
            Get
                Return _FOMgnPayable / 100
            End Get
            Set(value As Double)
                _FOMgnPayable = value * 100
            End Set
        End Property
        Property FOExcessCol As Double
            Get
                Return _FOExcessCol / 100
            End Get
            Set(value As Double)
                _FOExcessCol = value * 100
            End Set
        End Property
        Property HoldingsMargin As Double
            Get
                Return _HoldingsMargin / 100
            End Get
            Set(value As Double)
                _HoldingsMargin = value * 100
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' T2TResp is 5 bytes, the same shape as ScripMgnReq: one exchange byte and a 4-byte scrip
    ''' code.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure T2TResp
        Dim _Exch As Byte
        ''' <summary>
        ''' ScripCode is at 1 to 4, the same offsets as in ScripMgnReq, so the two records share one
        ''' byte image.
        ''' </summary>
        Dim ScripCode As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' The output format matches ScripMgnReq.ToString: the exchange character, a comma,
            ' then the code.
            AllValues.Append(Exch).Append(",").Append(ScripCode)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' NSEBSEMap is 8 bytes with the BSE code first. Both codes are 4-byte integers, so swapping
    ''' the fields would swap the codes with no other sign.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure NSEBSEMap
        ''' <summary>
        ''' BSECode is at 0 to 3 and NSECode at 4 to 7.
        ''' </summary>
        Dim BSECode As Integer
        Dim NSECode As Integer
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Output follows field order, BSE code first, so "500325,2885" means BSE 500325 and
            ' NSE 2885.
            AllValues.Append(BSECode).Append(",").Append(NSECode)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' MessageString is 251 bytes: a length byte and 250 bytes of text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure MessageString
        ''' <summary>
        ''' MSLen is one byte, so it can state 0 to 255, enough for the 250-byte text at offsets 1
        ''' to 250.
        ''' </summary>
        Dim MSLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=250)> Private _MsgStr() As Byte
        Property MsgStr As String
            Get
                Return Byte2String(_MsgStr)
            End Get
            Set(value As String)
                ' A 250-character message fills the array; from 251 characters on, the excess is
                ' dropped.
                _MsgStr = Encoding.ASCII.GetBytes(value.PadRight(251).Remove(250))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(MSLen).Append(",").Append(MsgStr)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' PlaceOrdReqCM is 41 bytes. The scrip name is only 12 bytes in every cash order message, so
    ''' longer names are cut by the setter.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure PlaceOrdReqCM
        ''' <summary>
        ''' _Exch is at 0, _ExchType at 1, ScripCode at 2 to 5, SNLen at 6 and ScripName at 7 to 18.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        ''' <summary>
        ''' _BuySell is at 19, Qty at 20 to 23, _AtMkt at 24 and Rate at 25 to 28. Rate is a raw
        ''' Single.
        ''' </summary>
        Dim Rate As Single
        Dim _WithSL As Byte
        ''' <summary>
        ''' _WithSL is at 29 and TriggerRate at 30 to 33.
        ''' </summary>
        Dim TriggerRate As Single
        ''' <summary>
        ''' TraderReqID appears in the cash place, modify and cancel requests and in their
        ''' responses, at a different offset in each.
        ''' </summary>
        Dim TraderReqID As UInt16
        ''' <summary>
        ''' IOC is a plain byte and prints as a number, while AtMkt and WithSL print as characters.
        ''' </summary>
        Dim IOC As Byte
        ''' <summary>
        ''' TraderReqID occupies 34 to 35, IOC 36 and DiscQty 37 to 40.
        ''' </summary>
        Dim DiscQty As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                ' A 15-character name keeps only its first 12 characters, and SNLen is not
                ' adjusted.
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' The columns follow field order throughout, with SNLen, TraderReqID and IOC as
            ' numbers.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TraderReqID).Append(",")
            AllValues.Append(IOC).Append(",").Append(DiscQty)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' PlaceOrdRespCM repeats the request fields up to TraderReqID. It then adds the broker order
    ''' ID, broker time and blocked margin before IOC and DiscQty.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure PlaceOrdRespCM
        ''' <summary>
        ''' Offsets 0 to 35 match PlaceOrdReqCM, including TraderReqID at 34 to 35.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        ''' <summary>
        ''' BrokerOrdID is at 36 to 39 and _BrokerOrdTime at 40 to 43.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        ''' <summary>
        ''' MgnBlocked is a raw 4-byte Single, not a count of hundredths like ScripMgnResp.Margin.
        ''' </summary>
        Dim MgnBlocked As Single
        ''' <summary>
        ''' MgnBlocked takes 44 to 47, IOC 48 and DiscQty 49 to 52, for 53 bytes. IOC sits 12 bytes
        ''' later than in the request, so request bytes cannot be laid over a response past offset
        ''' 35.
        ''' </summary>
        Dim IOC As Byte
        Dim DiscQty As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TraderReqID).Append(",")
            ' The broker fields and MgnBlocked print between TraderReqID and IOC, in field order.
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(MgnBlocked).Append(",").Append(IOC).Append(",").Append(DiscQty)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' In this request the SLTriggered byte follows WithSL directly, before TriggerRate; in
    ''' CancelOrdReqCM it comes after TriggerRate. Copying between the two by offset does not line
    ''' up.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ModifyOrdReqCM
        ''' <summary>
        ''' The scrip part matches PlaceOrdReqCM through _WithSL at 29. _SLTriggered then takes 30,
        ''' which pushes TriggerRate to 31 to 34.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim _SLTriggered As Byte
        Dim TriggerRate As Single
        ''' <summary>
        ''' TraderReqID is at 35 to 36, one byte later than in the place request.
        ''' </summary>
        Dim TraderReqID As UInt16
        ''' <summary>
        ''' The old quantity travels alongside the new Qty, followed by the traded and pending
        ''' quantities, each 4 bytes.
        ''' </summary>
        Dim oldQty As Integer
        Dim TradedQty As Integer
        ''' <summary>
        ''' oldQty, TradedQty and PendQty are at 37, 41 and 45. ExchOrdID follows at 49 to 56 and
        ''' _ExchOrdTime at 57 to 60.
        ''' </summary>
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' IOC is at 61, DiscQty at 62 to 65 and _AHStatus at 66, for 67 bytes in all.
        ''' </summary>
        Dim IOC As Byte
        Dim DiscQty As Integer
        Dim _AHStatus As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' The columns follow field order, so SLTriggered prints before TriggerRate here just
            ' as it sits in the layout.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(TraderReqID).Append(",").Append(oldQty).Append(",").Append(TradedQty).Append(",").Append(PendQty).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(IOC).Append(",")
            AllValues.Append(DiscQty).Append(",").Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ModifyOrdRespCM follows the request layout but inserts the broker order ID, broker time and
    ''' blocked margin before TraderReqID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ModifyOrdRespCM
        ''' <summary>
        ''' The scrip part matches ModifyOrdReqCM through TriggerRate at 31 to 34. From there, the
        ''' broker fields are inserted.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim _SLTriggered As Byte
        Dim TriggerRate As Single
        ''' <summary>
        ''' BrokerOrdID is at 35 to 38, _BrokerOrdTime at 39 to 42 and MgnBlocked at 43 to 46.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim MgnBlocked As Single
        ''' <summary>
        ''' TraderReqID lands at 47 to 48, 12 bytes later than in the request. Matching request and
        ''' response must go by field, not offset.
        ''' </summary>
        Dim TraderReqID As UInt16
        Dim oldQty As Integer
        Dim TradedQty As Integer
        ''' <summary>
        ''' oldQty, TradedQty and PendQty are at 49, 53 and 57. ExchOrdID is at 61 to 68,
        ''' _ExchOrdTime at 69 to 72, IOC at 73, DiscQty at 74 to 77 and _AHStatus at 78, for 79
        ''' bytes.
        ''' </summary>
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Dim IOC As Byte
        Dim DiscQty As Integer
        Dim _AHStatus As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            ' Output follows field order, with the broker fields and MgnBlocked before
            ' TraderReqID.
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(MgnBlocked).Append(",").Append(TraderReqID).Append(",").Append(oldQty).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(IOC).Append(",").Append(DiscQty).Append(",")
            AllValues.Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' CancelOrdReqCM carries TradedQty and PendQty before TraderReqID, unlike the modify request,
    ''' where TraderReqID comes first.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure CancelOrdReqCM
        ''' <summary>
        ''' The scrip part matches PlaceOrdReqCM through TriggerRate at 30 to 33. _SLTriggered then
        ''' sits at 34.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim _SLTriggered As Byte
        Dim TradedQty As Integer
        ''' <summary>
        ''' TradedQty is at 35 to 38 and PendQty at 39 to 42. TraderReqID follows at 43 to 44.
        ''' </summary>
        Dim PendQty As Integer
        Dim TraderReqID As UInt16
        Dim ExchOrdID As Int64
        ''' <summary>
        ''' ExchOrdID is at 45 to 52, _ExchOrdTime at 53 to 56 and _AHStatus at 57, for 58 bytes.
        ''' There is no IOC or DiscQty in this request.
        ''' </summary>
        Dim _ExchOrdTime As Integer
        Dim _AHStatus As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' TriggerRate prints before SLTriggered here, which matches this layout but differs
            ' from the modify request's output.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(SLTriggered).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty).Append(",").Append(TraderReqID).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' CancelOrdRespCM matches the cancel request up to PendQty. It then adds the broker order ID,
    ''' broker time and blocked margin before TraderReqID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure CancelOrdRespCM
        ''' <summary>
        ''' Offsets 0 to 42 match CancelOrdReqCM through PendQty.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim _SLTriggered As Byte
        Dim TradedQty As Integer
        Dim PendQty As Integer
        ''' <summary>
        ''' BrokerOrdID is at 43 to 46, _BrokerOrdTime at 47 to 50 and MgnBlocked at 51 to 54.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim MgnBlocked As Single
        ''' <summary>
        ''' TraderReqID is at 55 to 56, ExchOrdID at 57 to 64, _ExchOrdTime at 65 to 68 and
        ''' _AHStatus at 69, for 70 bytes.
        ''' </summary>
        Dim TraderReqID As UInt16
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Dim _AHStatus As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(SLTriggered).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty).Append(",").Append(BrokerOrdID).Append(",")
            ' Output follows field order, with the broker fields after PendQty and before
            ' TraderReqID.
            AllValues.Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(MgnBlocked).Append(",")
            AllValues.Append(TraderReqID).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ExchConfCM has three 4-byte exchange codes before the 20-byte status text, and IOC is its
    ''' last byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ExchConfCM
        ''' <summary>
        ''' The scrip part matches PlaceOrdReqCM through TriggerRate at 30 to 33. There is no
        ''' SLTriggered byte in this record.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        ''' <summary>
        ''' TradedQty is at 34 to 37 and PendQty at 38 to 41. BrokerOrdID then takes 42 to 45 and
        ''' _BrokerOrdTime 46 to 49.
        ''' </summary>
        Dim TradedQty As Integer
        Dim PendQty As Integer
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        ''' <summary>
        ''' ExchOrdID is at 50 to 57 and _ExchOrdTime at 58 to 61.
        ''' </summary>
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' ExchReplyCode, ExchReasonCode and ExchErrorCode are at 62, 66 and 70, each a raw 4-byte
        ''' Integer with no conversion.
        ''' </summary>
        Dim ExchReplyCode As Integer
        Dim ExchReasonCode As Integer
        Dim ExchErrorCode As Integer
        ''' <summary>
        ''' StLen is at 74, the status text at 75 to 94 and IOC at 95, for 96 bytes.
        ''' </summary>
        Dim StLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Status() As Byte
        Dim IOC As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property Status As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(value As String)
                _Status = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",")
            ' BrokerOrdID and its time print before TradedQty and PendQty, which reverses their
            ' field order. The column order therefore differs from the layout in the middle of the
            ' line.
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(TradedQty).Append(",").Append(PendQty).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(ExchReplyCode).Append(",").Append(ExchReasonCode).Append(",").Append(ExchErrorCode).Append(",")
            AllValues.Append(StLen).Append(",").Append(Status).Append(",").Append(IOC)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' AHReject is 105 bytes: the 4-byte broker order ID, a length byte and 100 bytes of message
    ''' text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure AHReject
        ''' <summary>
        ''' BrokerOrdID is at 0 to 3, ErrLen at 4 and the text at 5 to 104.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim ErrLen As Byte
        ''' <summary>
        ''' The array is Public, so it can be assigned directly. Only the ErrorMsg setter guarantees
        ''' the 100-byte width that the layout declares.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> _
        Public _ErrorMsg() As Byte
        Property ErrorMsg As String
            Get
                Return Byte2String(_ErrorMsg)
            End Get
            Set(value As String)
                ' A 100-character message fills the array exactly; ErrLen is left for the caller
                ' to set.
                _ErrorMsg = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(BrokerOrdID).Append(",").Append(ErrLen).Append(",").Append(ErrorMsg)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ExchKilled is 18 bytes and carries no scrip name, only the codes, exchange order ID and
    ''' killed quantity.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ExchKilled
        ''' <summary>
        ''' _Exch is at 0, _ExchType at 1, ScripCode at 2 to 5, ExchOrdID at 6 to 13 and KilledQty
        ''' at 14 to 17.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim ExchOrdID As Int64
        Dim KilledQty As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' Output follows field order. The only fields not printed as numbers are the two
            ' exchange characters.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(KilledQty)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' TradeConfCM has the same fields as TradeRep, but with a 12-byte scrip name instead of 50.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure TradeConfCM
        ''' <summary>
        ''' Offsets 0 to 6 match TradeRep, but with a 12-byte name at 7 to 18 every later field sits
        ''' 38 bytes earlier. BuySell is at 19 and Qty at 20.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim Rate As Single
        Dim OrgQty As Integer
        ''' <summary>
        ''' Rate, OrgQty and PendQty are at 24, 28 and 32.
        ''' </summary>
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        ''' <summary>
        ''' The trade ID is 4 bytes in the cash trade records, but 8 bytes in TradeConfFO.
        ''' </summary>
        Dim ExchTrdID As Integer
        ''' <summary>
        ''' ExchOrdID is at 36 to 43, ExchTrdID at 44 to 47 and _ExchTrdTime at 48 to 51, for 52
        ''' bytes.
        ''' </summary>
        Dim _ExchTrdTime As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property ExchTrdTime As Date
            Get
                Return N2D(_ExchTrdTime)
            End Get
            Set(value As Date)
                _ExchTrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' The columns match TradeRep.ToString one for one, so both trade records print the
            ' same shape of line.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",")
            AllValues.Append(Rate).Append(",").Append(OrgQty).Append(",").Append(PendQty).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchTrdID).Append(",").Append(ExchTrdTime.ToString("dd-MMM-yy HH:mm:ss"))
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' In SLTriggeredCM, PendQty comes before Rate and ExchReplyCode is the last field.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure SLTriggeredCM
        ''' <summary>
        ''' The codes are at 0 to 5, SNLen at 6 and ScripName at 7 to 18.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim SNLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Private _ScripName() As Byte
        Dim _BuySell As Byte
        Dim Qty As Integer
        ''' <summary>
        ''' _BuySell is at 19, Qty at 20 to 23, PendQty at 24 to 27 and Rate at 28 to 31.
        ''' </summary>
        Dim PendQty As Integer
        Dim Rate As Single
        Dim ExchOrdID As Int64
        ''' <summary>
        ''' ExchOrdID takes 32 to 39 and this time 40 to 43. ExchReplyCode ends the 48-byte record
        ''' at 44 to 47.
        ''' </summary>
        Dim _ExchTrdTime As Integer
        Dim ExchReplyCode As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property ScripName As String
            Get
                Return Byte2String(_ScripName)
            End Get
            Set(value As String)
                _ScripName = Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property ExchTrdTime As Date
            Get
                Return N2D(_ExchTrdTime)
            End Get
            Set(value As Date)
                _ExchTrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(SNLen).Append(",")
            ' Output follows field order, PendQty before Rate as in the layout.
            AllValues.Append(ScripName).Append(",").Append(BuySell).Append(",").Append(Qty).Append(",").Append(PendQty).Append(",")
            AllValues.Append(Rate).Append(",").Append(ExchOrdID).Append(",").Append(ExchTrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(ExchReplyCode)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' This record is embedded by value in every derivatives order, confirmation, trade and trigger
    ''' record. Its 22 bytes (1+1+10+4+4+1+1) sit inline wherever a DerivInfo field is declared. Any
    ''' change to its fields shifts every later field in all of those records.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure DerivInfoRec
        ''' <summary>
        ''' InstType is at 0, SymLen at 1, Symbol at 2 to 11, _ExpiryDate at 12 to 15, _StrikePrice
        ''' at 16 to 19, CPType at 20 and CALevel at 21.
        ''' </summary>
        Dim InstType As Byte
        Dim SymLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _Symbol() As Byte
        ''' <summary>
        ''' The expiry is a 4-byte number converted through N2D and D2N. The strike that follows is
        ''' a raw 4-byte Single with no scaling and no property, unlike the hundredths used for
        ''' margins.
        ''' </summary>
        Dim _ExpiryDate As Integer
        Dim _StrikePrice As Single
        ''' <summary>
        ''' CPType and CALevel are plain bytes and print as numbers, not characters.
        ''' </summary>
        Dim CPType As Byte
        Dim CALevel As Byte
        Property Symbol As String
            Get
                Return Byte2String(_Symbol)
            End Get
            Set(value As String)
                ' Symbols are 10 bytes: "ABC" gets 7 trailing spaces, and an 11th character is
                ' dropped. SymLen is not touched.
                _Symbol = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property ExpiryDate As Date
            Get
                Return N2D(_ExpiryDate)
            End Get
            Set(value As Date)
                _ExpiryDate = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' This writes seven columns. ExpiryDate goes in without a format string, so it takes
            ' the Date's default current-culture form rather than the "dd-MMM-yy HH:mm:ss" used by
            ' the other records; _StrikePrice appears unscaled.
            AllValues.Append(InstType).Append(",").Append(SymLen).Append(",").Append(Symbol).Append(",").Append(ExpiryDate).Append(",").Append(_StrikePrice).Append(",").Append(CPType).Append(",").Append(CALevel)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' PlaceOrdReqFO is 46 bytes. The instrument is described by DerivInfo instead of a scrip name,
    ''' and there is no DiscQty.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure PlaceOrdReqFO
        ''' <summary>
        ''' _Exch is at 0, _ExchType at 1 and ScripCode at 2 to 5. DerivInfo then fills 6 to 27,
        ''' with its symbol at 8 to 17 and expiry at 18 to 21.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        ''' <summary>
        ''' DerivInfo sits between ScripCode and the buy/sell byte, with all 22 of its bytes inline
        ''' rather than referenced.
        ''' </summary>
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        ''' <summary>
        ''' _BuySell is at 28, Qty at 29 to 32, _AtMkt at 33 and Rate at 34 to 37.
        ''' </summary>
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        ''' <summary>
        ''' _WithSL is at 38, TriggerRate at 39 to 42, TraderReqID at 43 to 44 and IOC at 45, for 46
        ''' bytes.
        ''' </summary>
        Dim IOC As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            ' DerivInfo is printed through its own ToString, so its values become several columns
            ' in the middle of this line. The column count of the line depends on
            ' DerivInfoRec.ToString.
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            ' With DerivInfo's seven values in the middle, the full line has 18 columns: three
            ' before the derivative fields and eight after.
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TraderReqID).Append(",")
            AllValues.Append(IOC)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' PlaceOrdRespFO matches the request up to TraderReqID. It then adds the broker order ID,
    ''' broker time and blocked margin before IOC.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure PlaceOrdRespFO
        ''' <summary>
        ''' Offsets 0 to 44 match PlaceOrdReqFO, including TraderReqID at 43 to 44.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        ''' <summary>
        ''' BrokerOrdID is at 45 to 48, _BrokerOrdTime at 49 to 52, MgnBlocked at 53 to 56 and IOC
        ''' at 57, for 58 bytes.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim MgnBlocked As Single
        Dim IOC As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TraderReqID).Append(",")
            ' Output follows field order, with the broker fields and MgnBlocked before IOC.
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(MgnBlocked).Append(",")
            AllValues.Append(IOC)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ModifyOrdReqFO does not follow ModifyOrdReqCM's order. TraderReqID comes before SLTriggered,
    ''' and AHStatus and IOC sit between the old and traded quantities. Fields cannot be copied
    ''' between the cash and derivatives layouts by position.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ModifyOrdReqFO
        ''' <summary>
        ''' Offsets 0 to 44 match PlaceOrdReqFO, including TraderReqID at 43 to 44.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        Dim _SLTriggered As Byte
        ''' <summary>
        ''' _SLTriggered is at 45, oldQty at 46 to 49, _AHStatus at 50 and IOC at 51.
        ''' </summary>
        Dim oldQty As Integer
        Dim _AHStatus As Byte
        Dim IOC As Byte
        Dim TradedQty As Integer
        ''' <summary>
        ''' TradedQty is at 52 to 55 and PendQty at 56 to 59. ExchOrdID follows at 60 to 67 and
        ''' _ExchOrdTime at 68 to 71, for 72 bytes.
        ''' </summary>
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' The columns follow ModifyOrdReqCM.ToString's order without DiscQty, not this
            ' record's layout: SLTriggered comes before TriggerRate, and IOC and AHStatus come
            ' last.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(TraderReqID).Append(",").Append(oldQty).Append(",").Append(TradedQty).Append(",").Append(PendQty).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(IOC).Append(",")
            AllValues.Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ModifyOrdRespFO places the broker order ID, broker time and blocked margin right after
    ''' TraderReqID, and AHStatus before the exchange order ID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ModifyOrdRespFO
        ''' <summary>
        ''' Offsets 0 to 44 match the FO modify request. The broker fields then follow at 45 to 56.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim MgnBlocked As Single
        ''' <summary>
        ''' _SLTriggered is at 57, the three quantities at 58, 62 and 66, and _AHStatus at 70.
        ''' </summary>
        Dim _SLTriggered As Byte
        Dim oldQty As Integer
        Dim TradedQty As Integer
        Dim PendQty As Integer
        Dim _AHStatus As Byte
        ''' <summary>
        ''' ExchOrdID is at 71 to 78, _ExchOrdTime at 79 to 82 and IOC at 83, for 84 bytes.
        ''' </summary>
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Dim IOC As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' Unlike the FO modify request, this line follows field order, so SLTriggered appears
            ' after MgnBlocked.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TraderReqID).Append(",")
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(MgnBlocked).Append(",").Append(SLTriggered).Append(",").Append(oldQty).Append(",").Append(TradedQty).Append(",")
            AllValues.Append(PendQty).Append(",").Append(AHStatus).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(IOC)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' CancelOrdReqFO carries TraderReqID, SLTriggered, OldQty and AHStatus before the traded and
    ''' pending quantities. This order differs from CancelOrdReqCM.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure CancelOrdReqFO
        ''' <summary>
        ''' Offsets 0 to 44 match the other FO requests. _SLTriggered then sits at 45, OldQty at 46
        ''' to 49 and _AHStatus at 50.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        Dim _SLTriggered As Byte
        Dim OldQty As Integer
        Dim _AHStatus As Byte
        Dim TradedQty As Integer
        ''' <summary>
        ''' TradedQty is at 51 to 54 and PendQty at 55 to 58. ExchOrdID follows at 59 to 66 and
        ''' _ExchOrdTime at 67 to 70, for 71 bytes.
        ''' </summary>
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' The line does not follow field order. SLTriggered prints before TriggerRate,
            ' TraderReqID after PendQty, and AHStatus is the last column.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(OldQty).Append(",").Append(TradedQty).Append(",")
            AllValues.Append(PendQty).Append(",").Append(TraderReqID).Append(",").Append(ExchOrdID).Append(",")
            AllValues.Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(AHStatus)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' CancelOrdRespFO places the broker order ID, broker time and blocked margin at the end, after
    ''' the exchange order time. CancelOrdRespCM places them before TraderReqID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure CancelOrdRespFO
        ''' <summary>
        ''' Offsets 0 to 49 match CancelOrdReqFO through OldQty.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TraderReqID As UInt16
        Dim _SLTriggered As Byte
        Dim OldQty As Integer
        Dim TradedQty As Integer
        ''' <summary>
        ''' _AHStatus sits at 54 between TradedQty (50 to 53) and PendQty (55 to 58). In the request
        ''' it comes right after OldQty, so offsets differ from there on.
        ''' </summary>
        Dim _AHStatus As Byte
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Dim BrokerOrdID As Integer
        ''' <summary>
        ''' ExchOrdID is at 59 to 66 and _ExchOrdTime at 67 to 70. BrokerOrdID, _BrokerOrdTime and
        ''' MgnBlocked then fill 71 to 82, for 83 bytes.
        ''' </summary>
        Dim _BrokerOrdTime As Integer
        Dim MgnBlocked As Single
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property SLTriggered As Char
            Get
                Return Chr(_SLTriggered)
            End Get
            Set(value As Char)
                _SLTriggered = Asc(value)
            End Set
        End Property
        Property AHStatus As Char
            Get
                Return Chr(_AHStatus)
            End Get
            Set(value As Char)
                _AHStatus = Asc(value)
            End Set
        End Property
        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' As in the FO cancel request, SLTriggered prints before TriggerRate and TraderReqID
            ' after PendQty. AHStatus then comes before the exchange order ID.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(SLTriggered).Append(",").Append(TriggerRate).Append(",")
            AllValues.Append(OldQty).Append(",").Append(TradedQty).Append(",")
            AllValues.Append(PendQty).Append(",").Append(TraderReqID).Append(",").Append(AHStatus).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(MgnBlocked)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' ExchConfFO matches ExchConfCM, with DerivInfo in place of the scrip name and no IOC byte
    ''' after the status text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure ExchConfFO
        ''' <summary>
        ''' DerivInfo fills 6 to 27, _BuySell 28, Qty 29 to 32, _AtMkt 33, Rate 34 to 37, _WithSL 38
        ''' and TriggerRate 39 to 42.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim _AtMkt As Byte
        Dim Rate As Single
        Dim _WithSL As Byte
        Dim TriggerRate As Single
        Dim TradedQty As Integer
        Dim PendQty As Integer
        ''' <summary>
        ''' TradedQty and PendQty are at 43 and 47, BrokerOrdID at 51 to 54 and _BrokerOrdTime at 55
        ''' to 58.
        ''' </summary>
        Dim BrokerOrdID As Integer
        Dim _BrokerOrdTime As Integer
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        ''' <summary>
        ''' ExchOrdID is at 59 to 66 and _ExchOrdTime at 67 to 70. The three exchange codes follow
        ''' at 71, 75 and 79.
        ''' </summary>
        Dim ExchReplyCode As Integer
        Dim ExchReasonCode As Integer
        Dim ExchErrorCode As Integer
        ''' <summary>
        ''' StLen is at 83 and the status text at 84 to 103, for 104 bytes.
        ''' </summary>
        Dim StLen As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Status() As Byte
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property AtMkt As Char
            Get
                Return Chr(_AtMkt)
            End Get
            Set(value As Char)
                _AtMkt = Asc(value)
            End Set
        End Property
        Property WithSL As Char
            Get
                Return Chr(_WithSL)
            End Get
            Set(value As Char)
                _WithSL = Asc(value)
            End Set
        End Property
        Property BrokerOrdTime As Date
            Get
                Return N2D(_BrokerOrdTime)
            End Get
            Set(value As Date)
                _BrokerOrdTime = D2N(value)
            End Set
        End Property

        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property

        Property Status As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(value As String)
                _Status = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(AtMkt).Append(",")
            ' This line follows field order, printing TradedQty and PendQty before the broker
            ' fields, the opposite of ExchConfCM.ToString.
            AllValues.Append(Rate).Append(",").Append(WithSL).Append(",").Append(TriggerRate).Append(",").Append(TradedQty).Append(",")
            AllValues.Append(PendQty).Append(",").Append(BrokerOrdID).Append(",").Append(BrokerOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",").Append(ExchReplyCode).Append(",")
            AllValues.Append(ExchReasonCode).Append(",").Append(ExchErrorCode).Append(",").Append(StLen).Append(",").Append(Status)
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' TradeConfFO matches TradeConfCM, with DerivInfo in place of the scrip name and an 8-byte
    ''' trade ID.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure TradeConfFO
        ''' <summary>
        ''' DerivInfo fills 6 to 27, _BuySell 28, Qty 29 to 32, Rate 33 to 36, OrgQty 37 to 40 and
        ''' PendQty 41 to 44.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim Rate As Single
        Dim OrgQty As Integer
        Dim PendQty As Integer
        Dim ExchOrdID As Int64
        ''' <summary>
        ''' ExchTrdID is 8 bytes here but 4 in TradeConfCM and TradeRep, so this layout differs in
        ''' size from that field on.
        ''' </summary>
        Dim ExchTrdID As Int64
        ''' <summary>
        ''' ExchOrdID is at 45 to 52, ExchTrdID at 53 to 60 and _ExchTrdTime at 61 to 64, for 65
        ''' bytes.
        ''' </summary>
        Dim _ExchTrdTime As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property
        Property ExchTrdTime As Date
            Get
                Return N2D(_ExchTrdTime)
            End Get
            Set(value As Date)
                _ExchTrdTime = D2N(value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            ' Output follows field order, and the 8-byte trade ID prints as a plain integer like
            ' the 4-byte one in the cash record.
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(Rate).Append(",").Append(OrgQty).Append(",")
            AllValues.Append(PendQty).Append(",").Append(ExchOrdID).Append(",").Append(ExchTrdID).Append(",")
            AllValues.Append(ExchTrdTime.ToString("dd-MMM-yy HH:mm:ss"))
            Return AllValues.ToString
        End Function
    End Structure

    ''' <summary>
    ''' SLTriggeredFO adds OrgQty after Rate and carries an exchange order time where SLTriggeredCM
    ''' carries a trade time.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure SLTriggeredFO
        ''' <summary>
        ''' DerivInfo fills 6 to 27, _BuySell 28, Qty 29 to 32, PendQty 33 to 36 and Rate 37 to 40.
        ''' </summary>
        Dim _Exch As Byte
        Dim _ExchType As Byte
        Dim ScripCode As Integer
        Dim DerivInfo As DerivInfoRec
        Dim _BuySell As Byte
        Dim Qty As Integer
        Dim PendQty As Integer
        Dim Rate As Single
        Dim OrgQty As Integer
        ''' <summary>
        ''' OrgQty sits at 41 to 44 before this field. ExchOrdID takes 45 to 52, _ExchOrdTime 53 to
        ''' 56 and ExchReplyCode 57 to 60, for 61 bytes.
        ''' </summary>
        Dim ExchOrdID As Int64
        Dim _ExchOrdTime As Integer
        Dim ExchReplyCode As Integer
        Property Exch As Char
            Get
                Return Chr(_Exch)
            End Get
            Set(value As Char)
                _Exch = Asc(value)
            End Set
        End Property
        Property ExchType As Char
            Get
                Return Chr(_ExchType)
            End Get
            Set(value As Char)
                _ExchType = Asc(value)
            End Set
        End Property
        Property BuySell As Char
            Get
                Return Chr(_BuySell)
            End Get
            Set(value As Char)
                _BuySell = Asc(value)
            End Set
        End Property

        Property ExchOrdTime As Date
            Get
                Return N2D(_ExchOrdTime)
            End Get
            Set(value As Date)
                _ExchOrdTime = D2N(value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim AllValues As New StringBuilder
            AllValues.Append(Exch).Append(",").Append(ExchType).Append(",").Append(ScripCode).Append(",").Append(DerivInfo.ToString).Append(",")
            ' Output follows field order, with OrgQty between Rate and ExchOrdID.
            AllValues.Append(BuySell).Append(",").Append(Qty).Append(",").Append(PendQty).Append(",").Append(Rate).Append(",")
            AllValues.Append(OrgQty).Append(",").Append(ExchOrdID).Append(",").Append(ExchOrdTime.ToString("dd-MMM-yy HH:mm:ss")).Append(",")
            AllValues.Append(ExchReplyCode)
            Return AllValues.ToString
        End Function
    End Structure
    ''' <summary>
    ''' These values are the one-byte codes carried in ReqType and RespType, so they must stay
    ''' unique and within 0 to 255. The order of members in this list has no effect; only the
    ''' assigned numbers matter. Cash order codes pair a request with an exchange confirmation one
    ''' higher: 10/11, 20/21, 30/31. Each derivatives code is the matching cash code plus 100, for
    ''' example 10 to 110, 21 to 121, 33 to 133 and 51 to 151.
    ''' </summary>
    Public Enum PointerMsgCds As Byte
        ''' <summary>
        ''' Login and ChgPwd take codes 1 and 2, and VerifyTrader takes 6. Codes 3 to 5 are not
        ''' assigned in this list.
        ''' </summary>
        Login = 1
        ChgPwd = 2
        VerifyTrader = 6
        ScripMgn = 41
        ''' <summary>
        ''' The report codes 61 to 70 and the lookup codes 80 to 89 have no derivatives counterparts
        ''' at plus 100.
        ''' </summary>
        TrdRep = 61
        OrdRep = 62
        ActivityLog = 64
        AHOrdRep = 65
        HldgRep = 69
        HldgValRep = 70
        T2TResp = 80
        NSEBSEMap = 81
        FOBannedScrips = 82
        IlliquidScrips = 89
        ''' <summary>
        ''' The cash order codes start at 10, below the report codes, even though they are listed
        ''' after them.
        ''' </summary>
        PlaceOrdCM = 10
        PlaceExchConfCM = 11
        ''' <summary>
        ''' AHOrdRej at 16 sits between the place and modify groups and has no paired confirmation
        ''' code.
        ''' </summary>
        AHOrdRej = 16
        ModifyOrdCM = 20
        ModifyExchConfCM = 21
        CancelOrdCM = 30
        CancelExchConfCM = 31
        ''' <summary>
        ''' CancelExchKillBC 32 and CancelExchKillNC 33 both belong to the cancel group. Only 33 has
        ''' a plus-100 counterpart, 133.
        ''' </summary>
        CancelExchKillBC = 32
        CancelExchKillNC = 33
        ''' <summary>
        ''' ExchTrdConfCM 50 and SLTrgrdCM 51 map to 150 and 151 on the derivatives side.
        ''' </summary>
        ExchTrdConfCM = 50
        SLTrgrdCM = 51
        PlaceOrdFO = 110
        PlaceExchConfFO = 111
        ModifyOrdFO = 120
        ModifyExchConfFO = 121
        CancelOrdFO = 130
        CancelExchConfFO = 131
        CacelExchKillFO = 133
        ExchTrdConfFO = 150
        SLTrgrdFO = 151
        ''' <summary>
        ''' MsgStr 199 and MgnRep 200 are the highest codes. The values 201 to 255 are still free
        ''' within the one-byte range.
        ''' </summary>
        MsgStr = 199
        MgnRep = 200
    End Enum
End Module
