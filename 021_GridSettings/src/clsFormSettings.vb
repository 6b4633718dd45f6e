' Keeps a form's position, size and window state, and saves them per form in one binary settings
' file that all forms share. The file is an ArrayList whose first element is a Hashtable keyed by
' form name, and each value is an ArrayList record laid out by the index constants. While the form
' runs, OnMove and OnResize copy its normal-state location and size into the held rectangle.
' WriteSettings refreshes from the form and saves, ReadSettings loads a record, and ApplySettings
' puts the held values back on the form, setting a flag so that OnMove skips the move this causes.
Imports System.Drawing
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports ClassLibrary

Public Class clsFormSettings
    Inherits clsSettings
    ''' <summary>
    ''' Set by ApplySettings so that the next OnMove is consumed once instead of copying the
    ''' location back; ReadSettings sets and clears it within one call.
    ''' </summary>
    Private m_bFromCode As Boolean
    ''' <summary>
    ''' Positions in each saved record, matching the order in which WriteSettings adds name, user
    ''' id, rectangle and window state; ReadSettings reads back cLTWH (2) and cWS (3).
    ''' </summary>
    Public Const cFORMNAME As Integer = 0
    Public Const cUSERNAME As Integer = cFORMNAME + 1
    Public Const cLTWH As Integer = cUSERNAME + 1
    Public Const cWS As Integer = cLTWH + 1

#Region "*** Properties ***"
    Private m_sFormName As String
    Public Property FormName() As String
        Get
            Return m_sFormName
        End Get
        Set(ByVal Value As String)
            ' A hyphen only produces a debug message; the name is still stored and used as the
            ' file key.
            If (Value.Contains("-") = True) Then
                System.Diagnostics.Debug.WriteLine("Form name contains a hyphen: " & Value)
            End If
            m_sFormName = Value
            ' With a parent form attached, naming also captures the form's current bounds, writing
            ' the field directly so m_bSizeIsEmpty keeps its value.
            If IsNothing(ParentForm) = False Then
                With ParentForm
                    m_LTWH = New Rectangle(.Left, .Top, .Width, .Height)
                End With
            End If
        End Set
    End Property
    Private m_LTWH As Rectangle
    ''' <summary>
    ''' True until LTWH is given a non-empty size, and it decides whether ReadSettings may replace
    ''' the rectangle from the file; Size.IsEmpty holds only when width and height are both 0, so a
    ''' 0 x 50 rectangle counts as set.
    ''' </summary>
    Private m_bSizeIsEmpty As Boolean = True
    Public Property LTWH() As Rectangle
        Get
            Return m_LTWH
        End Get
        Set(ByVal Value As Rectangle)
            m_LTWH = Value
            m_bSizeIsEmpty = Value.Size.IsEmpty
        End Set
    End Property
    ''' <summary>
    ''' Location, Size, Left, Top, Width and Height each edit part of m_LTWH in place and never
    ''' change m_bSizeIsEmpty.
    ''' </summary>
    Public Property Location() As Point
        Get
            Return New Point(m_LTWH.X, m_LTWH.Y)
        End Get
        Set(ByVal Value As Point)
            m_LTWH.Location = Value
        End Set
    End Property
    Public Property Size() As Size
        Get
            Return New Size(m_LTWH.Width, m_LTWH.Height)
        End Get
        Set(ByVal Value As Size)
            m_LTWH.Size = Value
        End Set
    End Property
    Public Property Left() As Integer
        Get
            Return m_LTWH.X
        End Get
        Set(ByVal Value As Integer)
            m_LTWH.X = Value
        End Set
    End Property
    Public Property Top() As Integer
        Get
            Return m_LTWH.Y
        End Get
        Set(ByVal Value As Integer)
            m_LTWH.Y = Value
        End Set
    End Property
    Public Property Width() As Integer
        Get
            Return m_LTWH.Width
        End Get
        Set(ByVal Value As Integer)
            m_LTWH.Width = Value
        End Set
    End Property
    Public Property Height() As Integer
        Get
            Return m_LTWH.Height
        End Get
        Set(ByVal Value As Integer)
            m_LTWH.Height = Value
        End Set
    End Property
    Private m_WS As FormWindowState
    Public Property WindowState() As FormWindowState
        Get
            Return m_WS
        End Get
        Set(ByVal Value As FormWindowState)
            m_WS = Value
        End Set
    End Property

#End Region

    Public Sub New()
    End Sub

#Region "*** Events ***"
    ''' <summary>
    ''' The size is recorded only while the form is Normal, so maximizing or minimizing leaves the
    ''' last normal size in place for saving.
    ''' </summary>
    Public Overrides Sub OnResize(ByVal sender As Object, ByVal e As EventArgs)
        Try
            MyBase.OnResize(sender, e)
            With ParentForm
                If (.WindowState = FormWindowState.Normal) Then
                    Me.Size = .Size
                End If
            End With
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Sub
    Public Overrides Sub OnMove(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A move flagged by ApplySettings is consumed here without calling the base handler or
            ' copying the location.
            If m_bFromCode = True Then
                m_bFromCode = False
            Else
                MyBase.OnMove(sender, e)
                With ParentForm
                    If (.WindowState = FormWindowState.Normal) Then
                        Me.Location = .Location
                    End If
                End With
            End If
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Sub
    Public Overrides Sub OnPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Try
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region "*** Support Methods ***"
    ''' <summary>
    ''' Returns True only when this form's record is found; otherwise HasData is set False and the
    ''' function returns its default False, while after an exception HasData is left as it was.
    ''' </summary>
    Public Overloads Overrides Function ReadSettings(Optional sSettingsFileName As String = "") As Boolean
        MyBase.ReadSettings(sSettingsFileName)
        Try
            Dim sFileName As String = sSettingsFileName
            ' An empty argument selects the default file name, the same rule WriteSettings and
            ' RemoveSettings use.
            If sFileName = "" Then
                sFileName = GetSettingsFileName()
            End If
            If File.Exists(sFileName) = True Then
                Dim aFile As ArrayList = ReadBinaryFile(sFileName)
                If IsNothing(aFile) = False Then
                    Dim ht As Hashtable = aFile(0) ' hashtable holds records for all forms
                    ' With no form name there is no key to look up, so nothing is loaded.
                    If IsNothing(m_sFormName) = False Then
                        If (ht.Contains(m_sFormName) = True) Then
                            Dim recValues As ArrayList = CType(ht(m_sFormName), ArrayList) ' single record for the requested form
                            m_bFromCode = True ' dont rebuild the ltwh when setting the Location and Size properties
                            If m_bSizeIsEmpty = True Then
                                ' The saved rectangle is loaded only when LTWH was never assigned
                                ' or was last assigned an empty size, so a non-empty LTWH set by the caller wins over
                                ' the file. Writes straight to m_LTWH leave the flag as it was.
                                m_LTWH = CType(recValues.Item(cLTWH), Rectangle)
                            End If
                            ' Unlike the rectangle, the window state is always taken from the file
                            ' once the record exists.
                            Me.m_WS = CType(recValues.Item(cWS), FormWindowState)
                            Me.HasData = True
                            m_bFromCode = False
                            Return True
                        End If
                    End If
                End If
            End If
            Me.HasData = False
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Saves this form's record while keeping every other form's record: an existing table is
    ''' updated in place, and a missing file gets a new table with one entry.
    ''' </summary>
    Public Overloads Overrides Function WriteSettings(Optional sSettingsFileName As String = "") As Boolean
        MyBase.WriteSettings(sSettingsFileName)
        Try
            Dim aFile As ArrayList = New ArrayList
            ' read the current values from the form
            Me.GetSettingsFromUI()
            ' The user id at cUSERNAME is written but ReadSettings does not read it back.
            Dim st_recValues As ArrayList = New ArrayList
            st_recValues.Add(Me.m_sFormName)
            st_recValues.Add(Me.UserId)
            st_recValues.Add(Me.m_LTWH)
            st_recValues.Add(Me.WindowState)
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then
                sFileName = GetSettingsFileName()
            End If
            If File.Exists(sFileName) = True Then
                aFile = ReadBinaryFile(sFileName)
                If IsNothing(aFile) = False Then
                    Dim ht As Hashtable = aFile(0) ' hashtable holds records for all forms
                    If (ht.Contains(m_sFormName) = True) Then
                        ht(m_sFormName) = st_recValues ' single record for a single form
                    Else
                        ht.Add(m_sFormName, st_recValues)
                    End If
                    aFile(0) = ht
                Else
                    ' If the existing file cannot be read into a list, it is overwritten by a
                    ' table that holds only this form's record.
                    aFile = New ArrayList
                    Dim ht As Hashtable = New Hashtable
                    ht.Add(m_sFormName, st_recValues)
                    aFile.Add(ht)
                End If
            Else
                ' The folder is the part before the last backslash; a name with none has no
                ' folder part, and no folder is created.
                Dim dir As String = sFileName.Substring(0, Math.Max(sFileName.LastIndexOf("\"), 0))
                ' Example: for C:\App\forms.bin the last backslash is at index 6, so dir is
                ' C:\App; for forms.bin LastIndexOf gives -1, Max raises it to 0 and dir is empty.
                If dir <> "" AndAlso Directory.Exists(dir) = False Then
                    Directory.CreateDirectory(dir)
                End If
                Dim ht As Hashtable = New Hashtable
                ht.Add(m_sFormName, st_recValues)
                aFile.Add(ht)
            End If
            Dim f As clsFileIO = New clsFileIO
            Call f.Serialize2File(aFile, sFileName)
            ' Reaching this line means the file was written; an exception is logged instead, and
            ' the function returns its default False.
            Return True
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Deletes only this form's record and rewrites the file, returning True only when a record was
    ''' found and removed and False when the file, table or key is missing.
    ''' </summary>
    Public Overloads Overrides Function RemoveSettings(Optional sSettingsFileName As String = "") As Boolean
        MyBase.RemoveSettings(sSettingsFileName)
        Try
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then
                sFileName = GetSettingsFileName()
            End If
            If File.Exists(sFileName) = True Then
                Dim aFile As ArrayList = ReadBinaryFile(sFileName)
                If IsNothing(aFile) = False Then
                    Dim ht As Hashtable = aFile(0) ' hashtable holds records for all forms
                    If (ht.Contains(m_sFormName) = True) Then
                        ' found the requested form
                        ht.Remove(m_sFormName) ' delete this record from hashtable
                        'write the changed file
                        Dim f As clsFileIO = New clsFileIO
                        ' ht is the same Hashtable object held in aFile(0), so serializing aFile
                        ' saves the removal without reassigning it.
                        Call f.Serialize2File(aFile, sFileName)
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Function
    Public Overrides Sub ApplySettings()
        MyBase.ApplySettings()
        Try
            ' The flag is left set here; OnMove clears it when it handles the next Move event,
            ' skipping that one update.
            m_bFromCode = True ' dont rebuild the ltwh when setting the Location and Size properties
            With ParentForm
                ' The window state is applied first because location and size are set only when
                ' the resulting state is Normal; a maximized or minimized form keeps the stored
                ' rectangle for later.
                .WindowState = Me.m_WS
                If ParentForm.WindowState = FormWindowState.Normal Then
                    .Location = New Point(m_LTWH.X, m_LTWH.Y)
                    .Size = New Size(m_LTWH.Width, m_LTWH.Height)
                End If
            End With
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Sub
    Public Overrides Sub GetSettingsFromUI()
        MyBase.GetSettingsFromUI()
        Try
            ' In Visual Basic a Nothing string compares equal to "", so an unset name also takes
            ' the form's Name, giving WriteSettings a non-null key.
            If m_sFormName = "" Then
                m_sFormName = ParentForm.Name
            End If
            With ParentForm.Bounds ' This is in Screen coordinates
                ' Example: bounds at (-8, -8) are saved as (0, 0) with the same size, while bounds
                ' at (-100, 50) match neither test, so the rectangle held before is kept.
                If .Left >= 0 And .Top >= 0 Then
                    m_LTWH = ParentForm.Bounds ' Screen coordinates
                End If
                If (.Left < 0) And (.Top < 0) Then
                    m_LTWH = New Rectangle(0, 0, .Width, .Height) ' maximized form shifts the form off screen
                End If
            End With
            ' The window state is always read, even when the rectangle was left unchanged.
            m_WS = ParentForm.WindowState
        Catch ex As Exception
            MdlCommon.ErrorLog(ex)
        End Try
    End Sub
#End Region

End Class
