Option Explicit On
Option Strict On

Imports System.IO
Imports ClassLibrary

''' <summary>
''' Keeps update records (update number, last compulsory number, updated-on value, compulsory flag)
''' in a DataTable saved as XML with schema in ClVer.dat.
''' </summary>
Public Class clsUpdateMgmt
    Private m_bInProcess As Boolean = False
    Private ReadOnly m_oLock As New Object
    Private m_dt As DataTable
    Private m_sFile As String = Application.StartupPath & "\ClVer.dat"
    ''' <summary>
    ''' Column names shared by CreateDT, AddUpdateNo, the queries and dr2UpdDet.
    ''' </summary>
    Private cCURRUPDNO As String = "CurrUpdateNo"
    Private cLASTCOMPUPDNO As String = "LastCompUpdNo"
    Private cUPDATEDON As String = "Updatedon"
    Private cISCOMPULSORY As String = "isCompulsory"

    Public Sub New()
        ' Loads any saved table first; columns are built only when nothing was loaded or the
        ' loaded table has no rows.
        ReadFromFile()

        If m_dt Is Nothing OrElse m_dt.Rows.Count = 0 Then Me.CreateDT()
    End Sub

    'This function creates the Data Table. 
    Public Sub CreateDT()
        Try
            If m_dt Is Nothing Then m_dt = New DataTable("NetPosn")

            'create columns.
            Dim cols(3, 2) As Object
            ' Each row of cols holds name, type and maximum length. MaxLength is applied only to
            ' String columns, and none of these four is a String.
            cols(0, 0) = cCURRUPDNO : cols(0, 1) = GetType(System.Int32) : cols(0, 2) = 10
            cols(1, 0) = cLASTCOMPUPDNO : cols(1, 1) = GetType(System.Int32) : cols(1, 2) = 30
            cols(2, 0) = cUPDATEDON : cols(2, 1) = GetType(System.Int32) : cols(2, 2) = 10
            cols(3, 0) = cISCOMPULSORY : cols(3, 1) = GetType(System.Boolean) : cols(3, 2) = 10

            Dim intCtr As Integer
            For intCtr = 0 To cols.GetUpperBound(0)
                Dim dc As DataColumn = New DataColumn()
                dc.ColumnName = cols(intCtr, 0).ToString()
                dc.DataType = CType(cols(intCtr, 1), System.Type)
                If dc.DataType Is GetType(System.String) Then dc.MaxLength = Conv2Int(cols(intCtr, 2))
                m_dt.Columns.Add(dc)
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    'This function clears all the rows from the Data Table.
    Public Sub ClearDT()
        Try
            m_dt.Clear()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' SyncLock serialises callers. Each call appends one row, accepts changes and rewrites the
    ''' whole file.
    ''' </summary>
    Public Sub AddUpdateNo(ByVal stUpdDet As UpdateDetails)
        SyncLock m_oLock
        Try
            While m_bInProcess : Threading.Thread.Sleep(1) : End While
            m_bInProcess = True
            'Create a row in Data Table
            Dim dr As DataRow = m_dt.Rows.Add(New Object() {})

            'Update/Populate the row
            dr.Item(cCURRUPDNO) = stUpdDet.CurrUpdateNo
            dr.Item(cLASTCOMPUPDNO) = stUpdDet.LastCompUpdNo
            dr.Item(cUPDATEDON) = stUpdDet._UpdatedOn
            dr.Item(cISCOMPULSORY) = stUpdDet.isCompulsory

            'Save the modified Data Table to XML File
            m_dt.AcceptChanges()
            SaveDT2File()
            m_bInProcess = False
        Catch ex As Exception
            m_bInProcess = False
            ErrorLog(ex)
        End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Returns the highest CurrUpdateNo among rows flagged compulsory. iCurrUpdNo is returned only
    ''' if Compute or the conversion throws.
    ''' </summary>
    Public Function GetLastCompUpdNo(ByVal iCurrUpdNo As Integer) As Integer
        GetLastCompUpdNo = iCurrUpdNo
        Try
            GetLastCompUpdNo = Conv2Int(m_dt.Compute("Max(" & cCURRUPDNO & ")", cISCOMPULSORY & "=true"))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function GetDetails(ByVal iCurrUpdNo As Integer) As UpdateDetails
        Try
            ' The filter compares the integer column with the number as text, for example
            ' "CurrUpdateNo=12".
            Dim drs As DataRow() = m_dt.Select(cCURRUPDNO & "=" & CStr(iCurrUpdNo))
            If Not drs Is Nothing AndAlso drs.Length > 0 Then Return dr2UpdDet(drs(0))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' Reached when no row matches or the lookup throws: the result carries only the requested
        ' number.
        Return New UpdateDetails With {.CurrUpdateNo = iCurrUpdNo}
    End Function

    Public Function GetLastUpdNoDetails() As UpdateDetails
        Try
            ' Finds the highest CurrUpdateNo, then fetches that row through GetDetails. If this
            ' throws, the function returns its default value.
            Return GetDetails(Conv2Int(m_dt.Compute("Max(" & cCURRUPDNO & ")", String.Empty)))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function


    Private Function dr2UpdDet(ByVal dr As DataRow) As UpdateDetails
        dr2UpdDet = Nothing
        Try
            ' Fields converted before a failing conversion keep their values in the result.
            dr2UpdDet.CurrUpdateNo = Conv2Int(dr.Item(cCURRUPDNO))
            dr2UpdDet.LastCompUpdNo = Conv2Int(dr.Item(cLASTCOMPUPDNO))
            dr2UpdDet._UpdatedOn = Conv2Int(dr.Item(cUPDATEDON))
            dr2UpdDet.isCompulsory = CBool(dr.Item(cISCOMPULSORY))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    'This method saves the Data Table to XML file
    Private Sub SaveDT2File()
        Try
            Dim stream As New MemoryStream
            m_dt.RemotingFormat = SerializationFormat.Binary
            ' WriteSchema stores column types, so ReadFromFile can restore them. The bytes go
            ' through memory and then replace the file through FileMode.Create.
            m_dt.WriteXml(stream, XmlWriteMode.WriteSchema)
            'Writes to the Application path
            Dim a_byte() As Byte = stream.ToArray
            Using writer As New FileStream(m_sFile, FileMode.Create)
            writer.Write(a_byte, 0, a_byte.Length)
            writer.Close()
            End Using

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    'This method reads data from a XML file to a Data Table
    Public Sub ReadFromFile()
        Try
            If System.IO.File.Exists(m_sFile) Then
                Using reader As New FileStream(m_sFile, FileMode.Open, FileAccess.Read)
                ' The buffer is sized to the file length. m_dt is replaced only after ReadXml
                ' succeeds; a missing file or a parse error leaves it unchanged.
                Dim a_byte(Conv2Int(reader.Length - 1)) As Byte
                reader.Read(a_byte, 0, a_byte.Length)
                reader.Close()
                Dim stream As New MemoryStream(a_byte)

                Dim dtRead As New DataTable
                dtRead.ReadXml(stream)
                m_dt = dtRead
                m_dt.RemotingFormat = SerializationFormat.Binary
                End Using
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
End Class
