' Loads a delimited text file into a database table, or into a detached DataTable, shaped like
' that table. FileToTable and FileToDT first run a query that returns no rows to get an empty
' DataTable holding the requested columns. PopulateDT then fills it from the file, using
' GetTableDefn's column types and lengths to convert or trim each field. FileToTable goes on to
' run an optional stored procedure before and after a bulk copy into the table, and raises
' UpdateStatus with the elapsed seconds after each stage. Failures are written through ErrorLog
' and leave a message in ErrMsg.
Imports System.IO
Imports ClassLibrary
Imports ClassLibrary.mdlCommon

Public Class clsUploadFile

    Private m_sFields As String
    Private m_sTableName As String
    Private m_sFileName As String
    Private m_sConn As String
    ''' <summary>
    ''' The whole string is the field separator, because VB's Split matches the full string and not
    ''' single characters.
    ''' </summary>
    Private m_sSplitBy As String
    Private m_sMsg As String
    Private m_bIgnoreFirstLine As Boolean
    Private m_sPreSP As String
    Private m_sPostSP As String

    ''' <summary>
    ''' Carries a timing line after populating, after each stored procedure, and after the bulk
    ''' copy.
    ''' </summary>
    Public Event UpdateStatus(ByVal sStatus As String)

    Private m_sErrMsg As String

    Public ReadOnly Property ErrMsg() As String
        Get
            Return m_sErrMsg
        End Get
    End Property

    ''' <summary>
    ''' Copies every setting from the upload record; if that throws, the error is only logged and
    ''' the object keeps the fields set so far.
    ''' </summary>
    Sub New(ByVal sConn As String, ByVal objUploadData As clsUploadData)

        Try
            m_sConn = sConn

            With objUploadData
                m_sFields = .Fields
                m_sTableName = .TableName
                m_sMsg = .Description
                m_sFileName = .FullPath
                m_sSplitBy = .Separator
                m_bIgnoreFirstLine = .IgnoreFirstLine
                m_sErrMsg = String.Empty
                m_sPreSP = .PreSP
                m_sPostSP = .PostSP
            End With

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' This overload sets no pre- or post-procedure. Because VB treats Nothing as equal to "", FileToTable
    ''' then skips those steps.
    ''' </summary>
    Sub New(ByVal sFields As String, ByVal sTableName As String, ByVal sMsg As String, ByVal sFileName As String, _
            ByVal sConn As String, Optional ByVal sSplitBy As String = ",", Optional ByVal bIgnoreFirstline As Boolean = False)

        Try
            m_sFields = sFields
            m_sTableName = sTableName
            m_sMsg = sMsg
            m_sFileName = sFileName
            m_sConn = sConn
            m_sSplitBy = sSplitBy
            m_bIgnoreFirstLine = bIgnoreFirstline
            m_sErrMsg = String.Empty
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the schema query yields Nothing, when PopulateDT fails, or on any
    ''' exception, because a Function with no Return in those paths yields the default False.
    ''' </summary>
    Function FileToTable() As Boolean
        Dim dt As DataTable
        Dim objADO As clsADO
        Dim sQuery As String
        Dim dTm As Date

        Try
            objADO = New clsADO

            ' WHERE 1=0 matches no rows, so the DataTable gets only the column layout, in the
            ' order given by m_sFields, and each file field is matched to a column by position.
            sQuery = "SELECT " & m_sFields & " FROM " & m_sTableName & _
                     " WITH(NOLOCK) WHERE 1=0"

            dt = objADO.GetDataTable(sQuery, m_sConn)

            If Not dt Is Nothing Then
                dTm = Now

                If Not PopulateDT(dt) Then
                    m_sErrMsg = "Upload failed for " & m_sMsg
                    Return False
                End If
                RaiseEvent UpdateStatus(m_sMsg & " - Populated DataTable in " & Now.Subtract(dTm).TotalSeconds & " secs")

                ' The pre-procedure runs once the file has loaded, just before the bulk copy.
                If m_sPreSP <> "" Then
                    dTm = Now
                    objADO.BuildNewSQLCommand(m_sPreSP)
                    objADO.ExecuteStoredProcedure(m_sConn, Nothing)
                    RaiseEvent UpdateStatus(m_sMsg & " - QueryExec in " & Now.Subtract(dTm).TotalSeconds & " secs")
                End If

                dTm = Now
                objADO.BulkCopy(dt, m_sTableName, m_sConn, 300, 500)
                RaiseEvent UpdateStatus(m_sMsg & " - BulkCopy done in " & Now.Subtract(dTm).TotalSeconds & " secs")

                If m_sPostSP <> "" Then
                    dTm = Now
                    objADO.BuildNewSQLCommand(m_sPostSP)
                    objADO.ExecuteStoredProcedure(m_sConn, Nothing)
                    RaiseEvent UpdateStatus(m_sMsg & " - QueryExec in " & Now.Subtract(dTm).TotalSeconds & " secs")
                End If

                Return True
            Else
                m_sErrMsg = "Upload failed for " & m_sMsg
            End If

        Catch ex As Exception
            ErrorLog(ex)
            m_sErrMsg = "ERROR...In File Upload for " & m_sMsg
        End Try

    End Function

    ''' <summary>
    ''' Does the same loading as FileToTable but writes nothing to the database; it returns Nothing
    ''' on any failure.
    ''' </summary>
    Function FileToDT() As DataTable
        Dim dt As DataTable
        Dim objADO As clsADO
        Dim sQuery As String
        Try
            objADO = New clsADO

            sQuery = "SELECT " & m_sFields & " FROM " & m_sTableName & _
                     " WITH(NOLOCK) WHERE 1=0"


            dt = objADO.GetDataTable(sQuery, m_sConn)
            If Not dt Is Nothing Then


                If Not PopulateDT(dt) Then Return Nothing

                Return dt
            Else
                m_sErrMsg = "Upload failed for " & m_sMsg
            End If

        Catch ex As Exception
            ErrorLog(ex)
            m_sErrMsg = "ERROR...In File Upload for " & m_sMsg
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Reads the whole file into memory, splits it into lines and then into fields, and adds one
    ''' row per line; it returns False after an exception, since that path has no Return.
    ''' </summary>
    Private Function PopulateDT(ByRef dt As DataTable) As Boolean
        Dim fs As FileStream
        Dim sr As StreamReader

        Dim sFile As String
        Dim sLine() As String
        Dim objDataRow As DataRow
        Dim htTblStruct As Hashtable
        Dim objRowStruct() As Object

        Dim iIdx As Integer

        Try
            fs = New FileStream(m_sFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            sr = New StreamReader(fs)
            sFile = sr.ReadToEnd

            ' "MD" is compared case-sensitively, while FNOBHAV is compared in any case. Those two
            ' tables split on a bare line feed; all others split on CR+LF.
            If m_sTableName = "MD" Or m_sTableName.ToUpper = "FNOBHAV" Then
                sLine = Split(sFile, vbLf)
            Else
                sLine = Split(sFile, vbCrLf)
            End If

            htTblStruct = GetTableDefn()

            ' The loop stops one short of the last element, which is the text after the final line
            ' break. For example, "a" CRLF "b" CRLF splits into {"a","b",""}, so j runs from 0 to
            ' 1.
            For j As Integer = IIf(m_bIgnoreFirstLine, 1, 0) To sLine.GetUpperBound(0) - 1
                Dim strRow() As String
                Dim nColLen As Integer
                strRow = Split(sLine(j), m_sSplitBy)
                objDataRow = dt.NewRow
                ' A line with more fields than the table has columns throws here, and the whole
                ' load fails.
                For i As Integer = 0 To strRow.GetUpperBound(0)
                    ' Column names are looked up in upper case because GetTableDefn stores its
                    ' keys in upper case.
                    objRowStruct = CType(htTblStruct(dt.Columns(i).ColumnName.ToUpper()), Object())
                    Select Case objRowStruct(0).ToString()
                        Case "varchar", "char"
                            nColLen = CType(objRowStruct(1), Integer)
                            ' Padding to one more than the column length makes sure Remove always
                            ' has a position to cut at. For a length of 5, "abcdefg" becomes
                            ' "abcde", and "ab" becomes "ab   " before TrimEnd returns "ab".
                            objDataRow(i) = strRow(i).PadRight(nColLen + 1).Remove(nColLen).TrimEnd
                        Case "datetime"
                            objDataRow(i) = strRow(i)
                        Case "numeric"
                            If Trim(strRow(i)) <> "" Then
                                objDataRow(i) = strRow(i)
                            Else
                                ' A blank numeric field is stored as 0 rather than left empty.
                                objDataRow(i) = 0
                            End If
                        Case Else
                            If Trim(strRow(i)) <> "" Then
                                ' Any type not listed above is parsed with CDbl, so text that
                                ' isn't a number raises an exception and fails the load.
                                objDataRow(i) = CDbl(strRow(i))
                            Else
                                objDataRow(i) = 0
                            End If
                    End Select

                Next
                dt.Rows.Add(objDataRow)
            Next
            fs.Close()
            Return True
        Catch ex As Exception
            ' The stream is closed before the error is shown and logged.
            If Not fs Is Nothing Then fs.Close()
            MsgBox(ex.ToString)
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Maps each upper-cased column name to a pair of its SQL type name and its length, read from
    ''' the system catalog in column order.
    ''' </summary>
    Private Function GetTableDefn() As Hashtable
        Dim sQry As String
        Dim objADO As clsADO
        Dim objDt As DataTable
        Dim htStruct As Hashtable
        Dim sColStr As String
        Try
            sQry = "SELECT c.name, t.name datatype, c.length FROM SysColumns c inner join systypes t on c.xtype=t.xtype " & _
                   "WHERE id IN (SELECT id FROM sysobjects WHERE name ='" & Replace(m_sTableName, "'", "''") & "') ORDER BY C.ColID "

            objADO = New clsADO
            objDt = objADO.GetDataTable(sQry, m_sConn)
            htStruct = New Hashtable

            For j As Integer = 0 To objDt.Rows.Count - 1
                sColStr = objDt.Rows(j)("name").ToString().ToUpper()
                If m_sFields = "*" Then
                    htStruct.Add(sColStr, New Object() {objDt.Rows(j)("datatype"), objDt.Rows(j)("length")})
                Else
                    Dim sFieldStr As String
                    ' Puts commas around the field list and drops the space after each comma. For
                    ' example, "Code, Qty" becomes ",CODE,QTY,", and the test below checks whether
                    ' the column name appears anywhere in that string.
                    sFieldStr = (", " & m_sFields.ToUpper & ", ").Replace(", ", ",")
                    If sFieldStr.Contains(sColStr) Then
                        htStruct.Add(sColStr, New Object() {objDt.Rows(j)("datatype"), objDt.Rows(j)("length")})
                    End If

                End If
            Next
            Return htStruct
        Catch ex As Exception
            ErrorLog(ex)
            ' With Nothing returned here, PopulateDT's first column lookup fails, and it returns
            ' False.
            Return Nothing
        End Try
    End Function

End Class
