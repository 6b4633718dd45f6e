' Keeps a served directory of files and a stored series of update numbers in step, and supplies
' the file lists and file contents in pieces used to bring a remote side up to date.
' PerformServerOperation scans the directory with GetExecInfo and compares that snapshot with the
' one saved in ReqdFiles.cnv. When anything is new or changed, it raises the number saved in
' UpdNo.cnv and adds a record through clsUpdateMgmt. Both signature files are written as a
' one-item ArrayList through clsFileIO and read back by ReadBinaryFile, whose deserializer goes
' through MyDeserializationBinder so only resolvable, permitted types are rebuilt.
' ReadFiles2Memory caches every file in pieces that the default property hands out by name.
Imports ClassLibrary
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Permissions

''' <summary>
''' Shared state: m_ReqdFiles is filled by PerformServerOperation and read by ReqdFiles and
''' getFileDetails, m_UpdDet holds the latest update record, and m_htFiles is filled by
''' ReadFiles2Memory.
''' </summary>
Public Class clsChkNewVer
    Public Event ErrorinDnld(ByVal errorTxt As String)

    ''' <summary>
    ''' Both signature files end in .cnv, which GetExecInfo skips, so they never appear in the list
    ''' of files they describe.
    ''' </summary>
    Private Const cREQDFILES As String = "ReqdFiles.cnv"
    Private Const cUPDNO As String = "UpdNo.cnv"

    Private m_objUpdMgmt As clsUpdateMgmt
    Private m_UpdDet As UpdateDetails
    ' All Dtls (Stores the ENtire value of Update Numbers)

    Private m_ReqdFiles As ReqdFiles
    '  Holds Required files information w.r.t Server

    Private m_htFiles As Hashtable
    'Holds the orginal FileContents

    'Used for Knowing Client's Versions
    Public ReadOnly Property UpdNo() As Integer
        Get
            ' Until PerformServerOperation runs, these properties read from the empty
            ' UpdateDetails made in the constructor.
            Return m_UpdDet.CurrUpdateNo
        End Get
    End Property

    Public ReadOnly Property LastCompUpdNo() As Integer
        Get
            Return m_UpdDet.LastCompUpdNo
        End Get
    End Property

    Public ReadOnly Property IsComp() As Boolean
        Get
            Return m_UpdDet.isCompulsory
        End Get
    End Property

    Public ReadOnly Property ReqdFiles() As ReqdFiles
        Get
            Return m_ReqdFiles
        End Get
    End Property

    ''' <summary>
    ''' Returns the pieces ReadFiles2Memory stored under this name, or an empty array when the name
    ''' was never cached; the Hashtable lookup is case-sensitive, so the name must match the file
    ''' name exactly.
    ''' </summary>
    Default Public ReadOnly Property GetFileData(ByVal sFileName As String) As FileData()
        Get
            If m_htFiles.Contains(sFileName) = True Then
                Return CType(m_htFiles.Item(sFileName), FileData())
            Else
                Return New FileData() {}
            End If
        End Get
    End Property


    ''' <summary>
    ''' Only the update store, an empty update record and the piece cache are made here; m_ReqdFiles
    ''' stays unset until PerformServerOperation, which getFileDetails relies on.
    ''' </summary>
    Public Sub New()
        m_objUpdMgmt = New clsUpdateMgmt()
        m_UpdDet = New UpdateDetails()
        m_htFiles = New Hashtable
        Try

        Catch Err As Exception
            ErrorLog(Err)
        End Try
    End Sub

    'This Function does the following.
    'Reads the Exe Files on Server Side and Returns the version info of it
    Public Function GetExecInfo(ByVal sPath As String) As ReqdFiles
        Dim arrFiles() As FileInfo
        Dim ReqFile As ReqdFiles
        Dim DirectoryInfo As DirectoryInfo
        Dim i As Integer
        Dim indx As Integer
        Dim FileD As FileInfo
        Dim objFileIO As clsFileIO
        Dim FileV As FileVersionInfo

        Try
            ReqFile = New ReqdFiles
            ' The list has a fixed 100 slots and an empty FileName marks its end for
            ' CompareReqdFiles and GetFiles; a 101st qualifying file raises an index error that is
            ' logged, and the list built so far is returned.
            ReDim ReqFile.Data(99)
            DirectoryInfo = New DirectoryInfo(sPath)
            arrFiles = DirectoryInfo.GetFiles
            indx = 0
            objFileIO = New clsFileIO
            For i = 0 To arrFiles.GetUpperBound(0)
                FileD = arrFiles.GetValue(i)
                'Do not Serialise the First cnv file(i.e Ver no file)
                ' And the det File

                If FileD.Extension.ToLower <> ".cnv" AndAlso FileD.Extension.ToLower <> ".det" Then
                    ReqFile.Data(indx).FileName = FileD.Name
                    FileV = FileVersionInfo.GetVersionInfo(FileD.FullName)
                    ReqFile.Data(indx).Version = FileV.ProductVersion
                    ReqFile.Data(indx).ModfDate = FileD.LastWriteTime
                    indx += 1
                End If
            Next
        Catch Err As Exception
            ErrorLog(Err)
        End Try
        Return ReqFile
    End Function

    Public Function ReadExecInfo(ByVal sPath As String) As ReqdFiles
        Dim arrReqdFiles As ArrayList
        Dim ReqdFiles As ReqdFiles
        Try
            Dim i As Integer
            ReqdFiles = New ReqdFiles
            ' Starting from 100 empty slots means that when ReqdFiles.cnv is absent or unreadable
            ' the caller gets an empty list, so CompareReqdFiles reports every server file.
            ReDim ReqdFiles.Data(99)
            arrReqdFiles = ReadBinaryFile(sPath & "\" & cREQDFILES)
            If Not arrReqdFiles Is Nothing Then
                ' The saved snapshot is item 0 of the ArrayList written by SaveExecInfo, and it
                ' replaces the empty list.
                ReqdFiles = CType(arrReqdFiles(0), ReqdFiles)
            End If
        Catch Err As Exception
            ErrorLog(Err)
        End Try
        Return ReqdFiles
    End Function

    Public Function SaveExecInfo(ByVal sPath As String, ByVal stReqdFiles As ReqdFiles) As Boolean
        Try
            Dim alReqdFiles As ArrayList
            alReqdFiles = New ArrayList
            ' Wrapping the snapshot in an ArrayList matches ReadBinaryFile, which casts the
            ' deserialized root to ArrayList, and ReadExecInfo, which takes item 0; if writing
            ' throws, the function returns False.
            alReqdFiles.Add(stReqdFiles)
            Dim FileO As clsFileIO
            FileO = New clsFileIO
            FileO.Serialize2File(alReqdFiles, sPath & "\" & cREQDFILES)

            FileO = Nothing
            SaveExecInfo = True
        Catch Err As Exception
            ErrorLog(Err)
            Exit Try
        End Try
    End Function

    'New function which actually De Serializes an Binary File
    'and Returns the set of Objects to the Calling Function
    Public Function ReadBinaryFile(ByVal sFile As String) As ArrayList
        Dim FsStream As FileStream = Nothing
        Dim DtTmStart As DateTime
        Dim DtTmNow As DateTime
        Dim deSer As BinaryFormatter
        Try
            ' A missing file gives Nothing at once instead of waiting out the retry loop; callers
            ' treat Nothing as no saved data.
            If File.Exists(sFile) = False Then
                Return Nothing
            End If

            DtTmStart = Now
            While True
                Try
                    ' The file is opened for reading while sharing read only, so it cannot be
                    ' opened while another process writes it. The open is retried without pause
                    ' for up to 10 seconds, after which Nothing is returned.
                    FsStream = New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Exit While
                Catch Err As Exception
                    DtTmNow = Now
                    If DtTmNow.Subtract(DtTmStart).TotalSeconds > 10 Then
                        Exit While
                    End If
                End Try
            End While

            If FsStream Is Nothing = False Then
                deSer = New BinaryFormatter
                ' The simple assembly style plus the custom binder decide which types may be
                ' rebuilt; a type the binder refuses throws, which is logged below and turns into
                ' a Nothing result.
                deSer.AssemblyFormat = FormatterAssemblyStyle.Simple
                deSer.Binder = New MyDeserializationBinder
                ReadBinaryFile = CType(deSer.Deserialize(FsStream), ArrayList)
            Else
                ReadBinaryFile = Nothing
            End If
        Catch Err As Exception
            ErrorLog(Err)
            ReadBinaryFile = Nothing
        Finally
            ' The Finally closes the stream whether deserializing succeeded, failed or was never
            ' attempted.
            If FsStream Is Nothing = False Then
                FsStream.Close()
                FsStream = Nothing
            End If
        End Try
    End Function

    'This function does the following
    'Compares the ReqFile  is the same in both server & Remote sides , 
    'returns an Error String consisting of files that are not same in both sides
    Public Function CompareReqdFiles(ByVal stServer As ReqdFiles, ByVal stClient As ReqdFiles) As String()
        ' ErrFiles starts as an empty array, so a caller can test Length even when nothing differs
        ' or an exception cuts the comparison short.
        Dim ErrFiles(-1) As String
        Dim I As Integer
        Dim Z As Integer
        Dim stFileD As FileDet
        Dim hstClientFiles As Hashtable

        Try
            hstClientFiles = New Hashtable
            ' Client entries up to the first empty name go into a Hashtable keyed by name; for a
            ' repeated name only the first entry is kept.
            For I = 0 To 99
                If stClient.Data(I).FileName = "" Then
                    Exit For
                End If

                If hstClientFiles.Contains(stClient.Data(I).FileName) = False Then
                    hstClientFiles.Add(stClient.Data(I).FileName, stClient.Data(I))
                End If

            Next I

            For Z = 0 To 99
                I = Z
                If stServer.Data(I).FileName = "" Then
                    Exit For
                End If

                ' A server file is passed over only when its version and modification date are
                ' both no greater than the client's, or when it is one of the two logo images,
                ' which are never reported; the same version with a newer server date is listed.
                If hstClientFiles.Contains(stServer.Data(I).FileName) = True Then
                    'First Compare the Version
                    stFileD = CType(hstClientFiles.Item(stServer.Data(I).FileName), FileDet)

                    'Dev Version and Orginal Version differ 
                    If (stServer.Data(I)._Version <= stFileD._Version AndAlso stServer.Data(I)._ModfDate <= stFileD._ModfDate) _
                         OrElse (stServer.Data(I).FileName.ToUpper = "BROKERLOGO.JPG") _
                         OrElse (stServer.Data(I).FileName.ToUpper = "BROKERLOGOSMALL1.JPG") Then
                        'Need not do anything.. Read Next File
                    Else
                        'Version are not comparing 
                        ReDim Preserve ErrFiles(0 To ErrFiles.Length)
                        ErrFiles(ErrFiles.Length - 1) = stServer.Data(I).FileName
                    End If
                Else
                    'File Exist in Server only, But not in Remote
                    ReDim Preserve ErrFiles(0 To ErrFiles.Length)
                    ErrFiles(ErrFiles.Length - 1) = stServer.Data(I).FileName
                End If

            Next Z

        Catch Err As Exception
            ErrorLog(Err)

        End Try

        Return ErrFiles
    End Function

    Public Function GetFiles(ByVal stReqdFiles As ReqdFiles) As String()
        Dim sgfiles() As String
        Dim i As Integer
        Dim indx As Integer
        indx = 0
        ReDim sgfiles(99)
        'This will return Total No Of files
        Try
            For i = 0 To 99
                If stReqdFiles.Data(i).FileName = "" Then
                    Exit For
                End If
                indx += 1   ' Increment the Arraysize
                sgfiles(i) = stReqdFiles.Data(i).FileName
            Next

        Catch Err As Exception
            ErrorLog(Err)
        End Try

        ' indx counts names up to the first empty one and the array is cut to that size; with an
        ' empty first slot indx is 0, and ReDim Preserve to -1 leaves an empty array.
        ReDim Preserve sgfiles(indx - 1)
        Return sgfiles
    End Function

    Public Function ReadUpdateNo(ByVal sPath As String) As Integer
        Dim alUpdateNo As ArrayList
        Try
            ' When UpdNo.cnv is missing or unreadable no Return runs, so the function yields the
            ' Integer default 0.
            If File.Exists(sPath & "\" & cUPDNO) = True Then
                'Just check to make sure the file do not exist
                alUpdateNo = ReadBinaryFile(sPath & "\" & cUPDNO)
                If alUpdateNo Is Nothing = False Then
                    Return Conv2Int(alUpdateNo.Item(0))
                End If
            End If
        Catch Err As Exception
            ErrorLog(Err)
        End Try
    End Function

    Public Function SaveUpdateNo(ByVal sPath As String, ByVal iUpdNo As Integer) As Boolean
        Dim alUpdNo As ArrayList
        Try
            Dim FileO As clsFileIO
            alUpdNo = New ArrayList
            alUpdNo.Add(iUpdNo)
            FileO = New clsFileIO
            ' The number is saved as a one-item ArrayList for ReadUpdateNo, which converts item 0
            ' back with Conv2Int.
            FileO.Serialize2File(alUpdNo, sPath & "\" & cUPDNO)
            FileO = Nothing
            SaveUpdateNo = True
        Catch Err As Exception
            ErrorLog(Err)
        End Try
    End Function

    Public Function GetUpdNo(ByVal sPath As String) As UpdateDetails
        Dim UpdDet As UpdateDetails
        Try
            UpdDet = New UpdateDetails
            ' A record built from the file is never compulsory, and its last compulsory number is
            ' set to its own number.
            UpdDet.CurrUpdateNo = ReadUpdateNo(sPath)
            UpdDet.isCompulsory = False
            UpdDet.LastCompUpdNo = UpdDet.CurrUpdateNo
            UpdDet.UpdatedOn = Now
        Catch Err As Exception
            ErrorLog(Err)
        End Try
        Return UpdDet
    End Function

    Public Function PerformServerOperation(ByVal sPath As String) As Boolean
        Dim stCurrUpdDet As UpdateDetails
        Dim sMsg As String
        Dim sFiles() As String
        Dim sMsgBox As MsgBoxStyle
        Try
            'Compare the Versions with latest one
            'If Ver is low then update 
            'Read the ExecInfo
            m_ReqdFiles = GetExecInfo(sPath)
            ' m_UpdDet becomes the latest stored record; if the number in UpdNo.cnv differs, the
            ' file's record is stored and read back so the store follows the file before any
            ' change is decided.
            m_UpdDet = m_objUpdMgmt.GetLastUpdNoDetails

            'Get it from File
            stCurrUpdDet = GetUpdNo(sPath)

            If m_UpdDet.CurrUpdateNo <> stCurrUpdDet.CurrUpdateNo Then
                m_objUpdMgmt.AddUpdateNo(stCurrUpdDet)
                m_UpdDet = m_objUpdMgmt.GetLastUpdNoDetails
            End If

            sMsg = String.Empty
            ' If either signature file is missing, both are rewritten from the fresh scan without
            ' a comparison, since there is no complete pair to compare against.
            If File.Exists(sPath & "\" & cUPDNO) = False OrElse File.Exists(sPath & "\" & cREQDFILES) = False Then
                'Create the Signature files
                '- Also make them as the First in the Array
                If m_UpdDet.CurrUpdateNo = -1 Then
                    m_UpdDet.CurrUpdateNo = 1  '1 - As 0 is already occupied in the Beginning the DB
                End If

                SaveExecInfo(sPath, m_ReqdFiles)
                SaveUpdateNo(sPath, m_UpdDet.CurrUpdateNo)
                sMsg = "Update Signature files were just created/ recreated" & vbCrLf & _
                       "Do you want to mark them as Compulsory Update?"
            Else
                'Reading all the bin files
                sFiles = CompareReqdFiles(m_ReqdFiles, ReadExecInfo(sPath))
                'If Any file is newer in Server then Increment the File No
                If sFiles.Length > 0 Then
                    m_UpdDet.CurrUpdateNo += 1
                    SaveExecInfo(sPath, m_ReqdFiles)
                    SaveUpdateNo(sPath, m_UpdDet.CurrUpdateNo)
                    sMsg = "New Updates available for Download" & vbCrLf & "Do you want to mark them as Compulsory Update?"
                End If
            End If

            'Ask whether to Mark this as Compulsory
            If sMsg <> String.Empty Then
                sMsgBox = MsgBoxStyle.Question Or MsgBoxStyle.YesNo
                ' MsgBox blocks until the operator answers; Yes makes this update compulsory and
                ' sets LastCompUpdNo to the current number, No keeps the earlier LastCompUpdNo,
                ' and either way a new record is added.
                m_UpdDet.isCompulsory = (MsgBox(sMsg, sMsgBox) = MsgBoxResult.Yes)
                If m_UpdDet.isCompulsory = True Then
                    m_UpdDet.LastCompUpdNo = m_UpdDet.CurrUpdateNo
                End If
                m_UpdDet.UpdatedOn = Now
                m_objUpdMgmt.AddUpdateNo(m_UpdDet)
            End If
            ' True means every step finished; any exception is logged and leaves the Boolean
            ' default False.
            PerformServerOperation = True

        Catch Err As Exception
            ErrorLog(Err)

        End Try
    End Function

    Public Sub ReadFiles2Memory(ByVal sPath As String)
        Dim arrFiles() As FileInfo
        Dim DirectoryInfo As DirectoryInfo
        Dim FileD As FileInfo
        Dim fstream As System.IO.FileStream
        Dim i As Integer
        Dim NoOfSeq As Integer
        Dim NoOfRead As Long
        Dim FileSize As Long
        Dim Buf() As Byte
        Dim stFileData() As FileData

        Try
            DirectoryInfo = New DirectoryInfo(sPath)
            arrFiles = DirectoryInfo.GetFiles
            For i = 0 To arrFiles.GetUpperBound(0)
                FileD = arrFiles.GetValue(i)
                fstream = File.OpenRead(FileD.FullName)
                FileSize = fstream.Length
                ' Pieces hold up to 8000 bytes, since ReDim Buf(7999) makes 8000 elements; there
                ' are FileSize \ 7999 + 1 slots, so 20000 bytes gives 3 slots filled with 8000,
                ' 8000 and 4000 bytes, and only the last has DownloadComplete True.
                ReDim stFileData(CInt(FileSize \ 7999))
                NoOfSeq = 0
                NoOfRead = 0
                Do While NoOfRead < FileSize
                    ' A new buffer is made for every piece because each FileData keeps a reference
                    ' to its buffer, so reusing one would leave every piece with the last content;
                    ' the last buffer keeps its full length and NoOfBytes gives the valid count.
                    ReDim Buf(7999)
                    stFileData(NoOfSeq).NoOfBytes = fstream.Read(Buf, 0, Buf.Length)
                    NoOfRead += stFileData(NoOfSeq).NoOfBytes
                    stFileData(NoOfSeq).SeqNo = NoOfSeq
                    stFileData(NoOfSeq).FileSize = CInt(FileSize)
                    stFileData(NoOfSeq).FileName = FileD.Name
                    stFileData(NoOfSeq).FileContent = Buf
                    stFileData(NoOfSeq).DownloadComplete = (NoOfRead = FileSize)
                    NoOfSeq += 1
                Loop
                fstream.Close()

                ' Reading a directory again replaces the cached pieces of files with the same
                ' name, while files no longer in the directory stay cached.
                If m_htFiles.Contains(FileD.Name) Then
                    m_htFiles.Item(FileD.Name) = stFileData
                Else
                    m_htFiles.Add(FileD.Name, stFileData)
                End If
            Next
        Catch Err As Exception
            ErrorLog(Err)
        End Try
    End Sub

    Public Function getFileDetails(ByVal sFileName As String) As FileDet
        Dim i As Integer
        Dim stFileDet As FileDet
        Try
            ' Names are matched ignoring case, unlike the piece cache; if nothing matches, or the
            ' search throws and is logged, the default FileDet is returned.
            For i = 0 To m_ReqdFiles.Data.GetUpperBound(0)
                If m_ReqdFiles.Data(i).FileName.ToUpper = sFileName.ToUpper Then
                    stFileDet = m_ReqdFiles.Data(i)
                    Exit For
                End If
            Next
        Catch Err As Exception
            ErrorLog(Err)
        End Try
        Return stFileDet
    End Function
End Class

''' <summary>
''' Used by ReadBinaryFile to resolve every type named in a signature file and to refuse those not
''' permitted.
''' </summary>
Friend NotInheritable Class MyDeserializationBinder
    Inherits SerializationBinder

    Public Overrides Function BindToType(ByVal sAssemblyName As String, _
                                         ByVal sTypeName As String) As Type
        Dim tyType As Type
        Dim sClsTypeName As String
        Try

            Dim sCurrAssemblyName As String
            tyType = Nothing

            sCurrAssemblyName = Reflection.Assembly.GetExecutingAssembly().FullName

            ' Types recorded under another assembly, other than the core library, are mapped to
            ' the running assembly, and CreateGridSettings in the type name is replaced by the
            ' running assembly's simple name, so same-named types written elsewhere resolve here.
            If sAssemblyName <> sCurrAssemblyName AndAlso sAssemblyName.Contains("mscorlib") = False Then
                sAssemblyName = sCurrAssemblyName

                Dim sCurrTypeName As String
                sCurrTypeName = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name
                sTypeName = sTypeName.Replace("CreateGridSettings", sCurrTypeName)
            End If

            sClsTypeName = String.Format("{0}, {1}", sTypeName, sAssemblyName)
            tyType = Type.GetType(sClsTypeName)
            ' A type that cannot be found is refused here instead of being left to the formatter.
            If tyType Is Nothing Then
                Throw New SerializationException("Type is not permitted in update files: " & sTypeName)
            End If
            ' Core library types must also pass IsPermittedCoreType; types from other assemblies
            ' skip that check.
            If tyType IsNot Nothing AndAlso tyType.Assembly Is GetType(Object).Assembly _
               AndAlso IsPermittedCoreType(tyType) = False Then
                Throw New SerializationException("Type is not permitted in update files: " & sTypeName)
            End If
        Catch err As Exception
            ' Refusals are rethrown so Deserialize fails, which ReadBinaryFile logs and turns into
            ' Nothing.
            Throw (err)
        Finally
        End Try
        Return tyType
    End Function

    Private Shared Function IsPermittedCoreType(ByVal tyType As Type) As Boolean
        Dim tyElement As Type = tyType
        ' Array element types are unwrapped through every rank, so Byte()() comes down to Byte,
        ' which is primitive and allowed, while a core type such as Hashtable is refused.
        Do While tyElement.IsArray
            tyElement = tyElement.GetElementType()
        Loop
        Return tyElement.IsPrimitive OrElse tyElement.IsEnum _
            OrElse tyElement Is GetType(Object) _
            OrElse tyElement Is GetType(String) _
            OrElse tyElement Is GetType(DateTime) _
            OrElse tyElement Is GetType(Decimal) _
            OrElse tyElement Is GetType(TimeSpan) _
            OrElse tyElement Is GetType(ArrayList)
    End Function
End Class
