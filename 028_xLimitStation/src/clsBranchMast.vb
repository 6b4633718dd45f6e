''' <summary>
''' Keeps a lookup from branch code to branch name, filled from lists of branch master records and
''' queried by code. Add walks each record's Data array in order, so a code seen again takes the
''' later name. GetBranchName returns an empty string both for unknown codes and on error, so
''' callers cannot tell a missing branch from one whose name is empty.
''' </summary>
Public Class clsBranchMast

    Private m_htBranchMast As Hashtable

    Public Sub New()
        m_htBranchMast = New Hashtable
    End Sub

    Public Sub Add(ByVal alBranchMast As ArrayList)
        Try

            Dim rparam As LimitStructure.mdlStructureServer.BranchMaster
            For iCount As Integer = 0 To alBranchMast.Count - 1
                rparam = CType(alBranchMast.Item(iCount), LimitStructure.mdlStructureServer.BranchMaster)

                For i As Integer = 0 To rparam.Data.GetUpperBound(0)

                    Dim sBrCode As String = rparam.Data(i).BranchCode
                    ' An empty code stops only this record's array; later records in the list are
                    ' still read.
                    If sBrCode = "" Then Exit For

                    If m_htBranchMast.Contains(sBrCode) Then
                        m_htBranchMast.Item(sBrCode) = rparam.Data(i).BranchName
                    Else
                        m_htBranchMast.Add(rparam.Data(i).BranchCode, rparam.Data(i).BranchName)
                    End If
                Next
            Next


        Catch ex As Exception
            ' A failure ends the whole Add but keeps entries stored before it.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub

    Public Function GetBranchName(ByVal sBrCd As String) As String
        Try

            If m_htBranchMast.Contains(sBrCd) Then
                Return m_htBranchMast.Item(sBrCd).ToString()
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
            Return String.Empty
        End Try
    End Function
End Class
