Imports System.IO
Imports C1.Win.C1FlexGrid
Imports ClassLibrary

''' <summary>
''' The grid-settings object each grid form creates: the look (header, body, alternate, up and down styles, grid
''' lines, resizing, fixed rows and columns, row heights) and the column definitions of one C1FlexGrid, kept per
''' user in the same settings file as the form settings (item 1 of the file's list: a Hashtable keyed by grid name).
''' On the form's Load (clsSettings) it reads the user's file, then the default file, else takes the settings from
''' the grid itself (raising OnNoData first, so the form can define them), and applies them to the grid; on Closing
''' it reads the grid's current columns back and writes them.
''' Partial: other files add to it.
''' </summary>
Partial Public Class clsGridSettings
    Inherits clsSettings

    Public Event OnNoData(ByVal sMsg As String)

    ''' <summary>Index of the grids' Hashtable in the settings file's list (item 0 holds the forms').</summary>
    Private Const cGRIDS As Integer = 1

#Region "Structures"
    <Serializable()> _
    Public Structure CellBorderDefn
        Public Color As Color
        Public Width As Integer
    End Structure

    <Serializable()> _
    Public Structure CellStyle
        Public BackColor As Color
        Public ForeColor As Color
        Public Font As Font
        Public Border As CellBorderDefn
    End Structure

    <Serializable()> _
    Public Structure ColDefn
        Public Name As String
        Public Caption As String
        Public DataType As String
        Public Format As String
        Public Width As Integer
        Public Visible As Boolean
        Public Position As Integer
        Public Editable As Boolean
        Public AutoSizable As Boolean
        Public UserData As Object
        Public CalcTotal As Boolean
        Public AlwaysHidden As Boolean
        Public SysDefault As Boolean
        Public GroupedOn As Boolean
    End Structure
#End Region

#Region "Settings"
    Public GridName As String
    Public Grid As C1FlexGrid
    Public ColumnDefn() As ColDefn
    Public Header As CellStyle
    Public Content As CellStyle
    Public Alternate As CellStyle
    Public UpColor As CellStyle
    Public DnColor As CellStyle
    Public AllowColResize As Boolean = True
    Public AllowRowResize As Boolean
    Public ShowColLine As Boolean = True
    Public ShowRowLine As Boolean = True
    Public FixedRows As Integer = 1
    Public FixedCols As Integer = 1
    Public ShowTotals As Boolean
    Public TotalsRow As Integer
    Public RowHeight As Integer
    Public HdrRowHt() As Integer = New Integer() {}
    Public RowPosn As Integer = 1
    Public ColPosn As Integer = 1
    Public AutoSizeCols As Boolean
    Public Dirty As Boolean

    Public ReadOnly Property NoOfCols() As Integer
        Get
            If ColumnDefn Is Nothing Then Return 0
            Return ColumnDefn.Length
        End Get
    End Property

    ''' <summary>The grid's resizing mode, the same setting as AllowColResize and AllowRowResize.</summary>
    Public Property ResizingEnum() As AllowResizingEnum
        Get
            If AllowColResize AndAlso AllowRowResize Then Return AllowResizingEnum.Both
            If AllowColResize Then Return AllowResizingEnum.Columns
            If AllowRowResize Then Return AllowResizingEnum.Rows
            Return AllowResizingEnum.None
        End Get
        Set(ByVal value As AllowResizingEnum)
            AllowColResize = (value = AllowResizingEnum.Columns OrElse value = AllowResizingEnum.Both)
            AllowRowResize = (value = AllowResizingEnum.Rows OrElse value = AllowResizingEnum.Both)
        End Set
    End Property
#End Region

    ''' <summary>The saved record: these values in this order (see ToRecord/FromRecord).</summary>
    Private Function ToRecord() As ArrayList
        Return New ArrayList(New Object() {GridName, UserId, Header, Content, Alternate, UpColor, DnColor, _
                                           AllowColResize, AllowRowResize, ShowColLine, ShowRowLine, FixedRows, FixedCols, _
                                           ShowTotals, TotalsRow, RowHeight, HdrRowHt, RowPosn, ColPosn, AutoSizeCols, ColumnDefn})
    End Function

    Private Sub FromRecord(ByVal a As ArrayList)
        Header = CType(a(2), CellStyle)
        Content = CType(a(3), CellStyle)
        Alternate = CType(a(4), CellStyle)
        UpColor = CType(a(5), CellStyle)
        DnColor = CType(a(6), CellStyle)
        AllowColResize = CBool(a(7))
        AllowRowResize = CBool(a(8))
        ShowColLine = CBool(a(9))
        ShowRowLine = CBool(a(10))
        FixedRows = CInt(a(11))
        FixedCols = CInt(a(12))
        ShowTotals = CBool(a(13))
        TotalsRow = CInt(a(14))
        RowHeight = CInt(a(15))
        HdrRowHt = CType(a(16), Integer())
        RowPosn = CInt(a(17))
        ColPosn = CInt(a(18))
        AutoSizeCols = CBool(a(19))
        ColumnDefn = CType(a(20), ColDefn())
    End Sub

    Public Overrides Function ReadSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        MyBase.ReadSettings(sSettingsFileName)
        Try
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then sFileName = GetSettingsFileName()
            If File.Exists(sFileName) Then
                Dim aFile As ArrayList = ReadBinaryFile(sFileName)
                If Not aFile Is Nothing AndAlso aFile.Count > cGRIDS AndAlso Not GridName Is Nothing Then
                    Dim ht As Hashtable = CType(aFile(cGRIDS), Hashtable)
                    If ht.Contains(GridName) Then
                        FromRecord(CType(ht(GridName), ArrayList))
                        HasData = True
                        Return True
                    End If
                End If
            End If
            HasData = False
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
        Return False
    End Function

    Public Overrides Function WriteSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        MyBase.WriteSettings(sSettingsFileName)
        Try
            If Grid Is Nothing OrElse GridName Is Nothing Then Return False
            GetCurrGridSettings(Grid, Me)
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then sFileName = GetSettingsFileName()
            Dim aFile As ArrayList = Nothing
            If File.Exists(sFileName) Then aFile = ReadBinaryFile(sFileName)
            If aFile Is Nothing Then
                Dim sDir As String = Path.GetDirectoryName(sFileName)
                If sDir <> "" AndAlso Not Directory.Exists(sDir) Then Directory.CreateDirectory(sDir)
                aFile = New ArrayList
                aFile.Add(New Hashtable) ' item 0: the forms' records (clsFormSettings)
            End If
            While aFile.Count <= cGRIDS
                aFile.Add(New Hashtable)
            End While
            CType(aFile(cGRIDS), Hashtable)(GridName) = ToRecord()
            Dim fw As New clsFileIO
            fw.Serialize2File(aFile, sFileName)
            Return True
        Catch ex As Exception
            ErrorLogNew(ex, "")
            Return False
        End Try
    End Function

    Public Overrides Function RemoveSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        MyBase.RemoveSettings(sSettingsFileName)
        Try
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then sFileName = GetSettingsFileName()
            If File.Exists(sFileName) Then
                Dim aFile As ArrayList = ReadBinaryFile(sFileName)
                If Not aFile Is Nothing AndAlso aFile.Count > cGRIDS AndAlso CType(aFile(cGRIDS), Hashtable).Contains(GridName) Then
                    CType(aFile(cGRIDS), Hashtable).Remove(GridName)
                    Dim fw As New clsFileIO
                    fw.Serialize2File(aFile, sFileName)
                    Return True
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
        Return False
    End Function

    Public Overrides Sub ApplySettings()
        MyBase.ApplySettings()
        Try
            If Grid Is Nothing OrElse NoOfCols = 0 Then Exit Sub
            ApplySettings2Grid(Grid, Me)
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' No saved settings: the form may define them (OnNoData); otherwise they are taken from the grid as the
    ''' designer made it.
    ''' </summary>
    Public Overrides Sub GetSettingsFromUI()
        MyBase.GetSettingsFromUI()
        Try
            If NoOfCols = 0 Then RaiseEvent OnNoData("No grid settings found for " & GridName)
            If NoOfCols > 0 OrElse Grid Is Nothing Then Exit Sub
            With Grid
                Dim aCols(.Cols.Count - 1) As ColDefn
                For i As Integer = 0 To .Cols.Count - 1
                    With .Cols(i)
                        aCols(i).Name = .Name
                        aCols(i).Caption = .Caption
                        If Not .DataType Is Nothing Then aCols(i).DataType = .DataType.FullName Else aCols(i).DataType = ""
                        aCols(i).Format = .Format
                        aCols(i).Width = .Width
                        aCols(i).Visible = .Visible
                        aCols(i).Position = i
                        aCols(i).Editable = .AllowEditing
                    End With
                Next
                ColumnDefn = aCols
                FixedRows = .Rows.Fixed
                FixedCols = .Cols.Fixed
                Header = FromGridStyle(.Styles.Fixed)
                Content = FromGridStyle(.Styles.Normal)
                Alternate = FromGridStyle(.Styles.Alternate)
                UpColor = Content
                DnColor = Content
                ResizingEnum = .AllowResizing
            End With
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Function FromGridStyle(ByVal cs As C1.Win.C1FlexGrid.CellStyle) As CellStyle
        Dim s As CellStyle
        s.BackColor = cs.BackColor
        s.ForeColor = cs.ForeColor
        s.Font = cs.Font
        s.Border.Color = cs.Border.Color
        s.Border.Width = cs.Border.Width
        Return s
    End Function

End Class
