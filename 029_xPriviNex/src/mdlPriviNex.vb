Imports System.Text
Imports System.Data.SqlClient
Imports ClassLibrary.mdlCommon

''' <summary>
''' What the square-off form reads besides its own code: the shared connection string, the client's type,
''' the text of the order file (comma or pipe separated) and the choice of lots that covers an amount.
''' </summary>
Public Module mdlPriviNex
    ''' <summary>Set through frmPriviNexNormal.ConnStr.</summary>
    Public g_sConstr_PriviNex As String

    ''' <summary>The clients table's clienttype code.</summary>
    Public Enum eCustomerType As Short
        None = 0
    End Enum

    ''' <summary>Lots taken of one position (iElem: its index in the block) and the surplus of the whole choice.</summary>
    Public Structure BestFit
        Public iElem As Integer
        Public iQty As Integer
        Public dblValue As Double
    End Structure

    Public Function getCustomerType(ByVal sClientCode As String) As eCustomerType
        Try
            Using cn As New SqlConnection(g_sConstr_PriviNex), cmd As New SqlCommand("SELECT clienttype FROM clients WITH (NOLOCK) WHERE clientcode = @ClientCode", cn)
                cmd.Parameters.AddWithValue("@ClientCode", sClientCode.Trim)
                cn.Open()
                Return CType(Conv2Int16(cmd.ExecuteScalar()), eCustomerType)
            End Using
        Catch ex As Exception
            ErrorLog(ex)
            Return eCustomerType.None
        End Try
    End Function

    ''' <summary>The table as comma separated lines, the column names first when bCreateHdr is set.</summary>
    Public Function GenerateCSV(ByVal dt As DataTable, ByVal bCreateHdr As Boolean, ByVal bQuote As Boolean) As String
        Return GenerateText(dt, ",", bCreateHdr, bQuote)
    End Function

    ''' <summary>The table as pipe separated lines, the column names first when bCreateHdr is set.</summary>
    Public Function GeneratePipeSep(ByVal dt As DataTable, ByVal bCreateHdr As Boolean, ByVal bQuote As Boolean) As String
        Return GenerateText(dt, "|", bCreateHdr, bQuote)
    End Function

    Private Function GenerateText(ByVal dt As DataTable, ByVal sSep As String, ByVal bCreateHdr As Boolean, ByVal bQuote As Boolean) As String
        Dim sb As New StringBuilder
        Dim sQ As String = If(bQuote, """", "")
        If bCreateHdr Then
            For iCol As Integer = 0 To dt.Columns.Count - 1
                If iCol > 0 Then sb.Append(sSep)
                sb.Append(sQ).Append(dt.Columns(iCol).ColumnName).Append(sQ)
            Next
            sb.Append(vbCrLf)
        End If
        For Each dr As DataRow In dt.Rows
            For iCol As Integer = 0 To dt.Columns.Count - 1
                If iCol > 0 Then sb.Append(sSep)
                sb.Append(sQ).Append(Ns(dr(iCol))).Append(sQ)
            Next
            sb.Append(vbCrLf)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' dblArr(i, 0) is the lots open in position i and dblArr(i, 1) the value of one lot. Picks the lots to
    ''' close whose value covers dblReqdAmt with the least surplus. Returns one entry per position used (each
    ''' carrying the surplus in dblValue), or Nothing where nothing need be closed.
    ''' </summary>
    Public Function CalcBestFit(ByVal dblArr(,) As Double, ByVal dblReqdAmt As Double) As BestFit()
        Try
            If dblReqdAmt <= 0 Then Return Nothing
            Dim iCount As Integer = dblArr.GetLength(0)
            Dim aQty(iCount - 1) As Integer, aBest(iCount - 1) As Integer
            Dim dblBest As Double = Double.MaxValue
            ' What the positions from i on can still cover.
            Dim aRest(iCount) As Double
            For i As Integer = iCount - 1 To 0 Step -1
                aRest(i) = aRest(i + 1) + Math.Floor(dblArr(i, 0)) * dblArr(i, 1)
            Next
            FitFrom(dblArr, 0, 0, dblReqdAmt, aRest, aQty, aBest, dblBest)
            If dblBest = Double.MaxValue Then Return Nothing

            Dim alFit As New ArrayList
            For i As Integer = 0 To iCount - 1
                If aBest(i) > 0 Then
                    Dim bf As New BestFit
                    bf.iElem = i
                    bf.iQty = aBest(i)
                    bf.dblValue = dblBest - dblReqdAmt
                    alFit.Add(bf)
                End If
            Next
            Return CType(alFit.ToArray(GetType(BestFit)), BestFit())
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Private Sub FitFrom(ByVal dblArr(,) As Double, ByVal i As Integer, ByVal dblSum As Double, ByVal dblReqdAmt As Double, _
                        ByVal aRest() As Double, ByVal aQty() As Integer, ByVal aBest() As Integer, ByRef dblBest As Double)
        If dblSum >= dblReqdAmt Then
            If dblSum < dblBest Then
                dblBest = dblSum
                For k As Integer = 0 To aQty.Length - 1
                    aBest(k) = If(k < i, aQty(k), 0)
                Next
            End If
            Return
        End If
        If i >= aQty.Length OrElse dblSum + aRest(i) < dblReqdAmt Then Return
        Dim dblLot As Double = dblArr(i, 1)
        Dim iMax As Integer = CInt(Math.Floor(dblArr(i, 0)))
        ' More lots than cover the rest add only surplus.
        If dblLot > 0 Then iMax = CInt(Math.Min(iMax, Math.Ceiling((dblReqdAmt - dblSum) / dblLot)))
        For q As Integer = iMax To 0 Step -1
            If dblSum + q * dblLot >= dblBest Then Continue For
            aQty(i) = q
            FitFrom(dblArr, i + 1, dblSum + q * dblLot, dblReqdAmt, aRest, aQty, aBest, dblBest)
        Next
        aQty(i) = 0
    End Sub
End Module
