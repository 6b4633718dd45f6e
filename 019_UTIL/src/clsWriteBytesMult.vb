' Writes each byte array passed to add into a separate numbered file derived from the base file
' name. The actual writing is delegated to clsWriteBytes, using the separator and length-header
' options chosen at construction. The counter starts at 1 and moves on only after a write
' succeeds.
Option Strict On
Imports ClassLibrary

Public Class clsWriteBytesMult
    Dim m_sFileName As String = ""
    Dim m_sFolder As String = ""
    Dim m_sOnlyFileName As String = ""
    Dim m_sOnlyFileNamewithoutExt As String = ""
    Dim m_sOnlyFileExt As String = ""
    Dim m_iCnt As Integer = 1
    Dim m_bUseSep As Boolean
    Dim m_bLenAsHdr As Boolean

    Sub New(sFileName As String, Optional bUseSep As Boolean = True, Optional bLenAsHdr As Boolean = False)
        Try
            m_sFileName = sFileName
            m_sFolder = mdlCommon.getPath(sFileName)
            m_sOnlyFileName = mdlCommon.getOnlyFileName(sFileName, "\")
            m_sOnlyFileNamewithoutExt = mdlCommon.getOnlyFileNamewithoutExt(m_sOnlyFileName)
            m_sOnlyFileExt = mdlCommon.getOnlyFileExt(m_sOnlyFileName)
            m_bUseSep = bUseSep
            m_bLenAsHdr = bLenAsHdr
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Public Sub add(Bytes2Process As Byte())
        Try
            ' The number is padded to five digits. For a count of 7, "000007".Substring(1) gives
            ' "00007", so a base name of out.bin produces out_00007.bin.
            Dim sFileName As String = m_sFolder & m_sOnlyFileNamewithoutExt & "_" & ("00000" & m_iCnt).Substring(Len(m_iCnt.ToString)) & "." & m_sOnlyFileExt
            Dim objWriteBytes As New clsWriteBytes(sFileName, m_bUseSep, m_bLenAsHdr)
            objWriteBytes.Add(Bytes2Process)
            objWriteBytes.Close()
            objWriteBytes = Nothing
            ' Reached only after Close succeeds; if an exception occurs the counter is not
            ' advanced, and the next call reuses the same number.
            m_iCnt += 1
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


End Class
