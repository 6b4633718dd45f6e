Imports System.IO
Imports System.Xml
Imports System.Data
Imports System.Text

''' <summary>
''' This class stores the values to be persisted from one form to another.
''' </summary>
''' <remarks></remarks>
Public Class clsPersistValues

    '----- declare the variables
    Private m_dsPV As DataSet
    Private m_sFileName As String
    Private Const sDATATABLE As String = "PersistValues"
    Private m_bisDataLoaded As Boolean = False
    Private m_bEncrypted As Boolean = False

    ''' <summary>
    ''' Checks whether the xml datafile is loaded successfully.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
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

    ''' <summary>
    ''' Initializes a new instance of this class Based on the file provided
    ''' </summary>
    ''' <param name="sPersistValuesFile">The xml datafile containing the values</param>
    ''' <remarks>
    ''' If the file is not existing, it will create a new file. To add values to the file you need to save it.
    ''' </remarks>
    Public Sub New(ByVal sPersistValuesFile As String)
        Dim dtb As DataTable
        Try
            m_sFileName = sPersistValuesFile
            m_dsPV = New DataSet(sDATATABLE)
            If File.Exists(m_sFileName) Then
                '----- read data from existing file
                m_dsPV.ReadXml(m_sFileName)
                m_bisDataLoaded = True
            Else
                '----- create datatable for storing the values
                dtb = New DataTable(sDATATABLE)
                dtb.Columns.Add("ItemName", Type.GetType("System.String"))
                dtb.Columns.Add("Value", Type.GetType("System.String"))
                m_dsPV.Tables.Add(dtb)
            End If
        Catch ex As Exception
            If TypeOf ex Is XmlException Then 'File is encrypted.
                ReadEncrypted()
            Else
                ErrorLog(ex)
            End If
        End Try
    End Sub

    Public Sub ReadEncrypted()
        Try
            m_bEncrypted = True
            Dim crypt As New PKInfrastructure.clsCrypt
            Dim bData As Byte() = crypt.DecryptFile2Bytes(m_sFileName, Nothing, Nothing)
            Dim sData As String = Encoding.UTF8.GetString(bData, 0, bData.Length)
            Dim sr As New StringReader(sData)
            m_dsPV.ReadXml(sr)
            m_bisDataLoaded = True
        Catch ex As Exception
            ErrorLog(ex)
            m_bisDataLoaded = (m_dsPV.Tables.Count > 0 AndAlso m_dsPV.Tables(0).Rows.Count > 0)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the persist values to a file.
    ''' </summary>
    ''' <remarks>Need to call the save method to persist the values in the file</remarks>
    Public Sub SaveToFile(Optional ByVal bEncrypt As Boolean = False)
        Try
            If m_bEncrypted OrElse bEncrypt Then
                SaveEncryp2File(m_sFileName)
            Else
                SaveToFile(m_sFileName)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub SaveToFile(ByVal sFile As String)
        Try
            m_sFileName = sFile
            m_dsPV.WriteXml(m_sFileName)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the persist values to a Encrypted file.
    ''' </summary>
    ''' <remarks>Need to call the save method to persist the values in the file</remarks>    
    Public Sub SaveEncryp2File(ByVal sFile As String)
        Try
            m_sFileName = sFile
            Dim str As New StringBuilder()
            Dim sw As New StringWriter(str)
            m_dsPV.WriteXml(sw, XmlWriteMode.WriteSchema)
            Dim crpt As New PKInfrastructure.clsCrypt()
            Dim value As Byte() = Encoding.UTF8.GetBytes(sw.ToString())
            crpt.EncryptBytes2File(m_sFileName, value, Nothing, Nothing)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the value for the specified item.
    ''' </summary>
    ''' <param name="sItemName">The name of the item whose value should be returned.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadValue(ByVal sItemName As String) As String
        Dim sVal As String = ""
        Try
            Dim dvInfo As DataView = m_dsPV.Tables.Item(sDATATABLE).DefaultView
            dvInfo.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            '----- Check whether the item is there in the XML file
            If dvInfo.Count > 0 Then
                sVal = dvInfo.Item(0)("Value")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sVal
    End Function

    ''' <summary>
    ''' Check whether a variable of typevalue is in persit values.
    ''' </summary>
    ''' <param name="sItemName">The name of the item whose value should be returned.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VariableExists(ByVal sItemName As String) As Boolean
        Try
            Dim dvInfo As DataView = m_dsPV.Tables.Item(sDATATABLE).DefaultView
            dvInfo.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            '----- Check whether the item is there in the XML file
            Return dvInfo.Count > 0
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes a value to a variable
    ''' </summary>
    ''' <param name="sItemName">The name of the variable</param>
    ''' <param name="sValue">The value</param>
    ''' <returns>True if the operation is successfull</returns>
    ''' <remarks></remarks>
    Public Function WriteValue(ByVal sItemName As String, ByVal sValue As String) As Boolean
        Try
            Dim dvInfo As DataView = m_dsPV.Tables.Item(sDATATABLE).DefaultView
            dvInfo.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            If dvInfo.Count > 0 Then
                '----- the item already exists
                dvInfo.Item(0)("Value") = sValue
            Else
                '----- create a new item 
                Dim drNew As DataRow = m_dsPV.Tables.Item(sDATATABLE).NewRow()
                drNew("ItemName") = sItemName
                drNew("Value") = sValue
                m_dsPV.Tables.Item(sDATATABLE).Rows.Add(drNew)
            End If
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes a value from the persist value
    ''' </summary>
    ''' <param name="sItemName"></param>
    ''' <returns>returns True if successful.</returns>
    ''' <remarks>To sabe the change Persist Values you need to call the SavetoFile Method</remarks>
    Public Function Remove(ByVal sItemName As String) As Boolean
        Try
            Dim dvInfo As DataView = m_dsPV.Tables.Item(sDATATABLE).DefaultView
            dvInfo.RowFilter = "ItemName='" & Replace(sItemName, "'", "''") & "'"
            If dvInfo.Count > 0 Then
                '----- the item already exists
                dvInfo.Item(0).Delete()
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Check whether the XML data file exists
    ''' </summary>
    ''' <returns>Returns true if the file is found.</returns>
    ''' <remarks></remarks>
    Public Function FileExists() As Boolean
        Try
            Return File.Exists(m_sFileName)
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

End Class
