' Keeps string name/value pairs in a single DataSet table that is saved to and loaded from an XML
' file, either plain or encrypted through clsCrypt. The constructor either reads the file or
' builds an empty two-column table, and it falls back to ReadEncrypted when the plain XML read
' fails. Once a file has gone through the decrypting read, the encryption flag makes later
' parameterless saves encrypt too. ReadValue, WriteValue and Remove each find a row by filtering
' the table's default view on ItemName.
Imports System.IO
Imports ClassLibrary

Public Class clsPersistValues

    Private m_dsPV As DataSet
    Private m_sFileName As String
    Private Const sDATATABLE As String = "PersistValues"
    ''' <summary>
    ''' Becomes True only after an existing file has been read successfully, and stays False when a
    ''' new empty table is built.
    ''' </summary>
    Private m_bisDataLoaded As Boolean = False
    ''' <summary>
    ''' This is set by ReadEncrypted and never cleared, so from then on SaveToFile() always writes
    ''' encrypted.
    ''' </summary>
    Private m_bEncrypted As Boolean = False

    Public ReadOnly Property isDataLoaded() As Boolean
        Get
            Return m_bisDataLoaded
        End Get
    End Property

    Public ReadOnly Property FileName() As String
        Get
            Return m_sFileName
        End Get
    End Property

    Public ReadOnly Property DataValues() As DataSet
        Get
            Return m_dsPV
        End Get
    End Property

    Public Sub New(ByVal sPersistValuesFile As String)
        Try
            m_sFileName = sPersistValuesFile
            m_dsPV = New DataSet(sDATATABLE)
            If File.Exists(m_sFileName) Then
                m_dsPV.ReadXml(m_sFileName)
                m_bisDataLoaded = True
            Else
                ' This is built only when there is no file, so WriteValue has ItemName and Value
                ' columns to fill.
                Dim dt As New DataTable(sDATATABLE)
                dt.Columns.Add("ItemName", Type.GetType("System.String"))
                dt.Columns.Add("Value", Type.GetType("System.String"))
                m_dsPV.Tables.Add(dt)
            End If
        Catch exp As Exception
            ' An encrypted file is not XML, so the parser fails on its first characters. Only
            ' an XML parse error sends it to the decrypting read; any other error is just
            ' logged and leaves the set empty.
            If TypeOf exp Is System.Xml.XmlException Then
                ReadEncrypted()
                Return
            End If
            ErrorLogNew(exp, "")
        End Try
    End Sub

    Public Sub ReadEncrypted()
        Try
            ' The flag is set before decrypting, so it holds even if decryption then fails.
            m_bEncrypted = True
            Dim crypt As New PKInfrastructure.clsCrypt
            Dim bytes() As Byte = crypt.DecryptFile2Bytes(m_sFileName, Nothing, Nothing)
            Dim XMLdata = System.Text.Encoding.UTF8.GetString(bytes, 0, bytes.Length)
            Dim sr As New StringReader(XMLdata)
            ' Clear drops the rows but keeps the columns. ReadXml then fills the table from the
            ' decrypted text.
            m_dsPV.Clear()
            m_dsPV.ReadXml(sr)
            m_bisDataLoaded = True
        Catch exp As Exception
            ErrorLogNew(exp, "")
        End Try
    End Sub

    Public Sub SaveToFile(Optional ByVal bEncrypt As Boolean = False)
        Try
            ' The plain path below calls the String overload and writes XML without a schema.
            If m_bEncrypted OrElse bEncrypt Then
                SaveEncryp2File(m_sFileName)
                Return
            End If
            SaveToFile(m_sFileName)
        Catch exp As Exception
            ErrorLogNew(exp, "")
        End Try
    End Sub

    Public Sub SaveToFile(ByVal sFile As String)
        Try
            ' The stored path is replaced, so later parameterless saves go to this file.
            m_sFileName = sFile
            m_dsPV.WriteXml(m_sFileName)
        Catch exp As Exception
            ErrorLogNew(exp, "")
        End Try
    End Sub

    Public Sub SaveEncryp2File(ByVal sFile As String)
        Try
            m_sFileName = sFile
            Dim sXML As New System.Text.StringBuilder
            Dim sw As New StringWriter(sXML)
            ' The schema is embedded so that the decrypting read can rebuild the columns.
            m_dsPV.WriteXml(sw, XmlWriteMode.WriteSchema)
            Dim crypt As New PKInfrastructure.clsCrypt
            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(sw.ToString)
            crypt.EncryptBytes2File(m_sFileName, bytes, Nothing, Nothing)
            ' The file just written is read back, which sets the encryption flag and reloads the
            ' rows from it.
            ReadEncrypted()
        Catch exp As Exception
            ErrorLogNew(exp, "")
        End Try
    End Sub

    Public Function ReadValue(ByVal sItemName As String) As String
        Dim sValue As String = ""
        Try
            Dim dv As DataView = m_dsPV.Tables(sDATATABLE).DefaultView
            ' Quotes are doubled for the filter expression, so a name like it's becomes
            ' ItemName='it''s'.
            dv.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            If dv.Count > 0 Then
                ' Only the first match is used. A null Value makes CStr throw, and the empty Catch
                ' then leaves "".
                sValue = CStr(dv.Item(0).Item("Value"))
            End If
        Catch exp As Exception
        End Try
        Return sValue
    End Function


    Public Function WriteValue(ByVal sItemName As String, ByVal sValue As String) As Boolean
        Try
            Dim dv As DataView = m_dsPV.Tables(sDATATABLE).DefaultView
            dv.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            ' Updating an existing row returns the default False. Only adding a new row returns
            ' True.
            If dv.Count > 0 Then
                dv.Item(0).Item("Value") = sValue
            Else
                Dim dr As DataRow = m_dsPV.Tables(sDATATABLE).NewRow
                dr.Item("ItemName") = sItemName
                dr.Item("Value") = sValue
                m_dsPV.Tables(sDATATABLE).Rows.Add(dr)
                Return True
            End If
        Catch exp As Exception
        End Try
    End Function

    Public Function Remove(ByVal sItemName As String) As Boolean
        Try
            Dim dv As DataView = m_dsPV.Tables(sDATATABLE).DefaultView
            dv.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            If dv.Count > 0 Then
                ' Returns True only when a match was deleted. No match, or an exception, gives
                ' False.
                dv.Item(0).Delete()
                Return True
            End If
        Catch exp As Exception
        End Try
    End Function

    Public Function FileExists() As Boolean
        Try
            ' If this throws, the error is logged and the function returns the default False.
            Return File.Exists(m_sFileName)
        Catch exp As Exception
            ErrorLogNew(exp, "")
        End Try
    End Function

End Class
