Imports System.Runtime.InteropServices
''' <summary>
''' Requests of the utility screens (payments, assets, journals, vouchers, circulars).
''' </summary>
Public Module clsUtilityStructures
    ''' <summary>Payment utility request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure PaymentUtilReqStruct
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginId() As Byte
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                _LoginId = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Asset register request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AssetUtility
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Journal request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure JournalUtility
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Voucher (JV entry) request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure VoucherUtility
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Circulars request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure CircularUtility
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

End Module
