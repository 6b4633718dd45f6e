' Defines the 148-byte licence record APPKEY and a general result type. The text fields of APPKEY
' are fixed-length byte arrays exposed as ASCII strings. Their setters pad or cut each value to
' that length, so the record keeps one size for Struct2Bytes and Bytes2Struct. The install date is
' a day count read back through DateFrom2000.
Option Explicit On
Option Strict On
Imports System.Text
Imports System.Runtime.InteropServices

Public Module mdlStructures

    ''' <summary>
    ''' Pack 1 places the fields back to back in declaration order: 50+16+50+4+4+2+4+1+1+16 = 148
    ''' bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure APPKEY

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _ClientApp() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Private _MachineID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _AppName() As Byte
        Dim NoOfLicence As Integer     ' Permitted no of clients
        Dim InstallDate As Integer
        Dim TrialDays As Short
        Dim LastUsedDate As Integer
        Private _Expired As Byte
        Private _InTrial As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Private _LicenceNo() As Byte

        Property ClientApp As String
            Get
                Return Encoding.ASCII.GetString(_ClientApp)
            End Get
            Set(value As String)
                ' Padding to 51 leaves a character at index 50, so Remove(50) stays in range and
                ' keeps exactly 50 characters, cutting longer input; ASCII writes one byte per
                ' character, matching SizeConst.
                value = value.PadRight(51)
                _ClientApp = Encoding.ASCII.GetBytes(value.Remove(50))
            End Set
        End Property

        Property MachineID As String
            Get
                Return Encoding.ASCII.GetString(_MachineID)
            End Get
            Set(value As String)
                ' Same rule for the 16-byte field.
                value = value.PadRight(17)
                _MachineID = Encoding.ASCII.GetBytes(value.Remove(16))
            End Set
        End Property

        Property AppName As String
            Get
                Return Encoding.ASCII.GetString(_AppName)
            End Get
            Set(value As String)
                value = value.PadRight(51)
                _AppName = Encoding.ASCII.GetBytes(value.Remove(50))
            End Set
        End Property

        Property LicenceNo As String
            Get
                Return Encoding.ASCII.GetString(_LicenceNo)
            End Get
            Set(value As String)
                value = value.PadRight(17)
                _LicenceNo = Encoding.ASCII.GetBytes(value.Remove(16))
            End Set
        End Property

        Property Expired As String
            Get
                Return Chr(_Expired)
            End Get
            Set(value As String)
                ' Asc takes only the first character's code, stored as one byte.
                _Expired = CByte(Asc(value))
            End Set
        End Property

        Property InTrial As String
            Get
                Return Chr(_InTrial)
            End Get
            Set(value As String)
                _InTrial = CByte(Asc(value))
            End Set
        End Property

        ReadOnly Property DaysToExpiry As Integer
            Get
                Dim ts As TimeSpan
                ' The expiry day number: install day 100 plus 30 trial days gives 130, which is 10
                ' May 2000.
                Dim iDaysFrom2000 As Integer = InstallDate + TrialDays
                ts = Now.Date.Subtract(DateFrom2000(iDaysFrom2000))
                ' Negating gives the days left: on 1 May 2000 the subtraction yields -9, returned
                ' as 9; it is zero on the expiry day and negative after it.
                Return ts.Days * -1
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Result of an operation: a status flag, a message and any returned object.
    ''' </summary>
    Public Structure FuncResponse
        Dim bStatus As Boolean
        Dim Msg As String
        Dim oRetObject As Object
    End Structure
End Module
