' Builds a database connection string from a settings file: a .udl file, read from its third line
' of key=value pairs, or a .cfg file read through clsPersistValues. GetConnectionString chooses
' the parser by file extension, and the matching BuildConnStr overload stores data source, user,
' password and catalog in the private fields. The assembled string is cached in m_sConnStr, which
' the ConnectionString property fills on first read. GetConnInfo() without an argument and
' GetBkUpConnStr read those stored fields, so they return usable values only after a file has been
' loaded. Failures go to ErrorLog and give empty strings.
Imports System.IO
Public Class clsConnStr

    Private m_sConnStr As String
    Private m_sUDLFile As String
    Private m_sProvider As String
    Private m_sPersistSecInfo As String
    Private m_sInitialCatalog As String
    Private m_sDataSource As String
    Private m_sUserID As String
    Private m_sPassword As String

    'Public Properties

    Public ReadOnly Property ConnectionString() As String
        Get
            ' A new instance holds Nothing here, and VB treats Nothing as equal to "", so the
            ' first read loads from m_sUDLFile. An empty result is not kept as loaded, so each
            ' later read tries the file again.
            If m_sConnStr = "" Then
                m_sConnStr = GetConnectionString(m_sUDLFile)
            End If
            ConnectionString = m_sConnStr
        End Get
    End Property

    Public Property UDLFile() As String
        Get
            UDLFile = m_sUDLFile
        End Get
        Set(ByVal Value As String)
            m_sUDLFile = Value
        End Set
    End Property

    Public ReadOnly Property Provider() As String
        Get
            Provider = m_sProvider
        End Get
    End Property

    Public ReadOnly Property PersistSecInfo() As String
        Get
            PersistSecInfo = m_sPersistSecInfo
        End Get
    End Property

    Public ReadOnly Property InitialCatalog() As String
        Get
            InitialCatalog = m_sInitialCatalog
        End Get
    End Property

    Public ReadOnly Property DataSource() As String
        Get
            DataSource = m_sDataSource
        End Get
    End Property

    Public ReadOnly Property UserID() As String
        Get
            UserID = m_sUserID
        End Get
    End Property

    Public ReadOnly Property Password() As String
        Get
            Password = m_sPassword
        End Get
    End Property

    'Constructors
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal sUDLFile As String)
        MyBase.New()

        m_sUDLFile = sUDLFile
        ' Loading in the constructor also fills the part fields that the argument-free GetConnInfo
        ' and GetBkUpConnStr depend on.
        m_sConnStr = GetConnectionString(m_sUDLFile)
    End Sub

    Public Function GetConnectionString(ByVal sUDLFile As String) As String
        Dim sConn As String = ""
        Dim iIdx As Integer
        Dim sExt As String
        Dim sr As System.IO.StreamReader
        Dim objPV As clsPersistValues

        Try
            If My.Computer.FileSystem.FileExists(sUDLFile) Then
                ' The extension is everything after the last dot. For "C:\db\app.udl" the last dot
                ' is at index 9, so iIdx is 10 and sExt is "udl". With no dot, LastIndexOf gives
                ' -1, iIdx becomes 0 and the whole path is compared as the extension.
                iIdx = sUDLFile.LastIndexOf(".") + 1
                sExt = sUDLFile.Substring(iIdx, sUDLFile.Length - iIdx)

                ' The comparison ignores case. Any extension other than UDL or CFG leaves sConn
                ' empty and shows no message.
                If sExt.ToUpper = "UDL" Then
                    'Create and open a stream to the UDLFile
                    sr = New System.IO.StreamReader(sUDLFile)

                    'We just need the third line of the file
                    Using sr
                        ' The first two lines of the .udl file are skipped unread. Only the third
                        ' line is parsed for connection values.
                        sr.ReadLine() : sr.ReadLine()
                        sConn = BuildConnStr(sr.ReadLine())
                        sr.Close()
                    End Using
                ElseIf sExt.ToUpper = "CFG" Then
                    objPV = New clsPersistValues(sUDLFile)

                    sConn = BuildConnStr(objPV)
                End If
            Else
                MsgBox("Could not find file " & sUDLFile)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' The result is cached even when it is empty, so the ConnectionString property keeps
        ' retrying until a load succeeds.
        m_sConnStr = sConn
        Return sConn
    End Function

    Public Function GetConnInfo(ByVal sUDLFile As String) As String
        Dim sInfo As String = String.Empty
        Dim sr As System.IO.StreamReader

        Try

            If My.Computer.FileSystem.FileExists(sUDLFile) Then
                'Create and open a stream to the UDLFile
                sr = New System.IO.StreamReader(sUDLFile)

                'We just need the third line of the file
                Using sr
                    ' Unlike GetConnectionString, this overload does not check the extension. It
                    ' always parses the third line of the file.
                    sr.ReadLine()
                    sr.ReadLine()
                    sInfo = ConnInfo(sr.ReadLine())
                    sr.Close()
                End Using
            Else
                MsgBox("Could not find file " & sUDLFile)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sInfo
    End Function

    Public Function GetConnInfo() As String
        Dim sInfo As String = String.Empty

        Try
            ' The fields are set only by a BuildConnStr call. Before any load, the catalog is
            ' still Nothing, which compares equal to String.Empty, so the message branch runs and
            ' "" is returned.
            If m_sInitialCatalog <> String.Empty Then

                Return "Server=" & m_sDataSource & ";Database=" & m_sInitialCatalog
            Else
                MsgBox("UDL File not specified. Cannot obtain connection info")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sInfo
    End Function

    Public Function VerifyConnection(Optional ByVal sCn As String = "") As Short
        Try
            ' Uses the ConnectionString property, so an unloaded string is loaded from UDLFile
            ' here.
            If sCn = "" Then sCn = ConnectionString
            Dim iRc As Short
            Dim objADO As New clsADO()
            ' The return code from clsADO.Open is passed through unchanged. The Catch below adds
            ' -4 for any exception.
            iRc = objADO.Open(sCn)
            objADO = Nothing
            Return iRc
        Catch ex As Exception
            ErrorLog(ex)
            Return -4
        End Try
    End Function

    Public Function GetBkUpConnStr() As String
        Try
            ' "BkUp" is appended to the stored catalog name, so "Sales" becomes "SalesBkUp". Every
            ' part comes from fields set by an earlier load.
            Return "Provider=SQLOLEDB.1;Persist Security Info=True;Data Source=" & m_sDataSource & _
                   ";User ID=" & m_sUserID & ";Password=" & m_sPassword & _
                   ";Initial catalog=" & m_sInitialCatalog & _
                   "BkUp;MultipleActiveResultSets=True;Max Pool Size=200;"
        Catch ex As Exception
            ErrorLog(ex)
            Return String.Empty
        End Try
    End Function

    'Private Functions

    'This version for .udl file
    Private Function BuildConnStr(ByVal sLine As String) As String
        Dim sConnStr As String

        Try
            sConnStr = ""

            ' Extract needs a ";" after each value to find where it ends, so a final pair with no
            ' semicolon would otherwise have no terminator.
            If Not sLine.EndsWith(";") Then
                sLine &= ";"
            End If
            'Build up the connection string
            m_sDataSource = Extract(sLine, "Data Source")
            m_sUserID = Extract(sLine, "User ID")
            m_sPassword = Extract(sLine, "Password")
            m_sInitialCatalog = Extract(sLine, "Initial Catalog")

            sConnStr = "Data Source=" & m_sDataSource & ";User ID=" & m_sUserID & ";Password=" & m_sPassword & _
                       ";Initial catalog=" & m_sInitialCatalog & ";Persist Security Info=True;MultipleActiveResultSets=True;Max Pool Size=200;"
            BuildConnStr = sConnStr
        Catch ex As Exception
            ErrorLog(ex)
            BuildConnStr = String.Empty
        End Try

    End Function

    'This version for .cfg file via PersistValues class
    Private Function BuildConnStr(ByVal objPV As clsPersistValues) As String
        Dim sConnStr As String

        Try
            sConnStr = ""

            'Build up the connection string
            m_sDataSource = objPV.ReadValue("Data Source")
            m_sUserID = objPV.ReadValue("User ID")
            m_sPassword = objPV.ReadValue("Password")
            m_sInitialCatalog = objPV.ReadValue("Initial Catalog")

            sConnStr = "Data Source=" & m_sDataSource & ";User ID=" & m_sUserID & ";Password=" & m_sPassword & ";Initial catalog=" & m_sInitialCatalog & _
                       ";Persist Security Info=True;MultipleActiveResultSets=True;" & _
                       "Max Pool Size=200;"

            BuildConnStr = sConnStr
        Catch ex As Exception
            ErrorLog(ex)
            BuildConnStr = String.Empty
        End Try

    End Function

    Private Function Extract(ByVal sLine As String, ByVal sElement As String) As String
        Dim iIndex As Integer
        Dim iStart As Integer
        Dim iEnd As Integer

        Try
            ' InStr is 1-based and ignores case, so adding the key length to its result lands on
            ' the 0-based index just after "=". For "User ID=sa;", InStr gives 1 and iStart is
            ' 1+7=8. IndexOf(";",8) is 10, so Substring(8,2) returns "sa". A missing key returns
            ' "".
            iIndex = InStr(sLine, sElement & "=", CompareMethod.Text)
            If iIndex > 0 Then
                iStart = iIndex + sElement.Length
                iEnd = sLine.IndexOf(";", iStart)
                Extract = sLine.Substring(iStart, iEnd - iStart)
                Exit Function
            End If
            Extract = ""
        Catch ex As Exception
            ErrorLog(ex)
            Extract = ""
        End Try
    End Function

    Private Function ConnInfo(ByVal sLine As String) As String

        Try
            If Not sLine.EndsWith(";") Then
                sLine &= ";"
            End If

            ' This parses the line directly and does not update the stored fields, so it leaves
            ' ConnectionString and the part properties as they were.
            ConnInfo = "Server=" & Extract(sLine, "Data Source") & ";Database=" & Extract(sLine, "Initial Catalog")
        Catch ex As Exception
            ErrorLog(ex)
            Return String.Empty
        End Try

    End Function

End Class
