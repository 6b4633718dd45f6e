''' <summary>
''' File-name helpers, the CSV writer and the host-name lookup that the other parts call as
''' UTIL.mdlCommon.
''' </summary>
Public Module mdlCommon

    ''' <summary>
    ''' What a HostedButton uploads.
    ''' </summary>
    Public Enum eUploadType
        None
    End Enum

    ''' <summary>
    ''' The folder part of a path, with its trailing backslash ("" when there is none).
    ''' </summary>
    Public Function getPath(ByVal sFileName As String) As String
        Return sFileName.Substring(0, sFileName.LastIndexOf("\") + 1)
    End Function

    ''' <summary>
    ''' The name after the last sSep: getOnlyFileName("C:\a\b.txt", "\") is "b.txt".
    ''' </summary>
    Public Function getOnlyFileName(ByVal sFileName As String, ByVal sSep As String) As String
        Return sFileName.Substring(sFileName.LastIndexOf(sSep) + 1)
    End Function

    ''' <summary>
    ''' The name before its last dot: "b.txt" gives "b"; a name without a dot is returned whole.
    ''' </summary>
    Public Function getOnlyFileNamewithoutExt(ByVal sFileName As String) As String
        If sFileName.LastIndexOf(".") < 0 Then Return sFileName
        Return sFileName.Substring(0, sFileName.LastIndexOf("."))
    End Function

    ''' <summary>
    ''' The extension without its dot: "b.txt" gives "txt"; "" when there is none.
    ''' </summary>
    Public Function getOnlyFileExt(ByVal sFileName As String) As String
        If sFileName.LastIndexOf(".") < 0 Then Return ""
        Return sFileName.Substring(sFileName.LastIndexOf(".") + 1)
    End Function

    ''' <summary>
    ''' Writes the table as CSV (a header line of column names, then one line a row; fields holding
    ''' a comma, quote or line break are quoted). A path without an extension gets ".csv". With
    ''' bAppend the rows are added to an existing file, and bNoHeader leaves the header out.
    ''' </summary>
    Public Function GenCSVFile(ByVal dt As DataTable, ByVal sFilePath As String, ByVal bAppend As Boolean, ByVal bNoHeader As Boolean) As Boolean
        Try
            If getOnlyFileExt(getOnlyFileName(sFilePath, "\")) = "" Then sFilePath &= ".csv"
            Dim sb As New Text.StringBuilder
            If Not bNoHeader Then
                sb.AppendLine(String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) CsvField(c.ColumnName))))
            End If
            For Each dr As DataRow In dt.Rows
                sb.AppendLine(String.Join(",", dr.ItemArray.Select(Function(o) CsvField(Convert.ToString(o)))))
            Next
            If bAppend Then
                IO.File.AppendAllText(sFilePath, sb.ToString)
            Else
                IO.File.WriteAllText(sFilePath, sb.ToString)
            End If
            Return True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return False
    End Function

    Private Function CsvField(ByVal sValue As String) As String
        If sValue.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then Return """" & sValue.Replace("""", """""") & """"
        Return sValue
    End Function

    ''' <summary>
    ''' The IP address a configured server entry stands for: an address is returned as it is, a host
    ''' name is looked up (first IPv4 address); "" when empty or not found.
    ''' </summary>
    Public Function GetIP(ByVal sHost As String) As String
        Try
            sHost = sHost.Trim
            Dim ip As Net.IPAddress = Nothing
            If sHost = "" OrElse Net.IPAddress.TryParse(sHost, ip) Then Return sHost
            For Each ip In Net.Dns.GetHostAddresses(sHost)
                If ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then Return ip.ToString
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return ""
    End Function
End Module
