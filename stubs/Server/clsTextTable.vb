' Part of the stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had):
' one data file of the stand-in. Lines starting with # are comments, the first other line names the
' columns, each line after it is a row; fields are separated by |. Saving writes the comments back.
Public Class clsTextTable
    Private ReadOnly m_sFile As String
    Private ReadOnly m_lstComments As New List(Of String)
    Private m_asColumns As String() = New String() {}
    Public ReadOnly Rows As New List(Of Dictionary(Of String, String))

    Public ReadOnly Property Columns As String()
        Get
            Return Array.ConvertAll(m_asColumns, Function(s) s.Trim)
        End Get
    End Property

    Public Sub New(ByVal sFile As String)
        m_sFile = sFile
        If Not File.Exists(sFile) Then Exit Sub
        For Each sLine As String In File.ReadAllLines(sFile)
            If sLine.StartsWith("#") Then
                m_lstComments.Add(sLine)
            ElseIf sLine.Trim = "" Then
                Continue For
            ElseIf m_asColumns.Length = 0 Then
                m_asColumns = sLine.Split("|"c)
            Else
                Dim asFields As String() = sLine.Split("|"c)
                Dim oRow As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For i As Integer = 0 To m_asColumns.Length - 1
                    oRow(m_asColumns(i).Trim) = If(i < asFields.Length, asFields(i).Trim, "")
                Next
                Rows.Add(oRow)
            End If
        Next
    End Sub

    ''' <summary>The first row whose column holds the value (case-insensitive), or Nothing.</summary>
    Public Function Find(ByVal sColumn As String, ByVal sValue As String) As Dictionary(Of String, String)
        For Each oRow As Dictionary(Of String, String) In Rows
            If String.Compare(oRow(sColumn), sValue.Trim, True) = 0 Then Return oRow
        Next
        Return Nothing
    End Function

    Public Function AddRow(ByVal ParamArray asValues As String()) As Dictionary(Of String, String)
        Dim oRow As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 0 To m_asColumns.Length - 1
            oRow(m_asColumns(i).Trim) = If(i < asValues.Length, asValues(i), "")
        Next
        Rows.Add(oRow)
        Return oRow
    End Function

    Public Sub Save()
        Dim lstLines As New List(Of String)(m_lstComments)
        lstLines.Add(String.Join("|", m_asColumns))
        For Each oRow As Dictionary(Of String, String) In Rows
            Dim asFields(m_asColumns.Length - 1) As String
            For i As Integer = 0 To m_asColumns.Length - 1
                asFields(i) = oRow(m_asColumns(i).Trim)
            Next
            lstLines.Add(String.Join("|", asFields))
        Next
        File.WriteAllLines(m_sFile, lstLines.ToArray)
    End Sub
End Class
