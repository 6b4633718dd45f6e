' Saves and restores a form's location, client size, window state, outer size and border size in a
' settings file. It also lets the form be detached from its parent and reattached with Ctrl+F12.
' The file holds an ArrayList whose first item is a Hashtable keyed by form name; each value is an
' ArrayList of fields in the order of the index constants. ReadSettings loads this form's record
' into the fields, ApplySettings puts those fields onto ParentForm scaled by DPI, and
' WriteSettings merges the current record back into the file. ApplySettings and OnMove share
' m_bFromCode so that a move caused by restoring is not recorded.
Imports System.Runtime.InteropServices
Imports System.IO
Imports ClassLibrary
Public Class clsFormSettings
    Inherits clsSettings
#Region "Form Setting Register"
#Region "API Declarations"
    Private Const GA_PARENT As UInteger = 1
    Private Const GA_ROOT As UInteger = 2
    Private Const GA_ROOTOWNER As UInteger = 3

    ''' <summary>
    ''' Set the parent of hWndChild to hWndNewParent.
    ''' </summary>
    Declare Auto Function SetParent Lib "user32.dll" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    Private Declare Function GetAncestor Lib "user32.dll" (hwnd As IntPtr, gaFlags As UInt32) As IntPtr
#End Region

    ''' <summary>
    ''' Set before code moves the form, so OnMove ignores exactly the next move and clears the flag.
    ''' Without it, restoring a location would be handled as a user move.
    ''' </summary>
    Dim m_bFromCode As Boolean
    Dim m_bCtlPressed As Boolean
    ''' <summary>
    ''' True when the last key pressed on the form was Escape and False after any other key; read
    ''' through SkipValidation.
    ''' </summary>
    Dim m_bSkipValidation As Boolean

#Region "Local Constants"
    ''' <summary>
    ''' Positions of the fields inside each stored form record. They match the order in which
    ''' WriteSettings adds the fields, so a change to one needs a change to the other.
    ''' </summary>
    Public Const cFORMNAME As Integer = 0
    Public Const cUSERNAME As Integer = 1
    Public Const cLOCATION As Integer = 2
    Public Const cSIZE As Integer = 3
    Public Const cWS As Integer = 4
    Public Const cFORMSIZE As Integer = 5
    Public Const cBORDER As Integer = 6
#End Region
#Region "Form Variables"
    ''' <summary>
    ''' the form name that gets the setting
    ''' </summary>
    Private m_sFormName As String

    ''' <summary>
    ''' The location that gets the setting
    ''' </summary>
    Private m_Location As Point

    ''' <summary>
    ''' the client size that gets the setting
    ''' </summary>
    Private m_ClientSize As Size

    ''' <summary>
    ''' the form size that gets the setting
    ''' </summary>
    Private m_FormSize As Size

    ''' <summary>
    ''' The size of the border of the form that gets the setting
    ''' </summary>
    Private m_Border As Size

    ''' <summary>
    ''' The FormWindowState
    ''' </summary>
    Private m_WS As FormWindowState

    ''' <summary>
    ''' Form size is empty
    ''' </summary>
    Private m_bSizeIsEmpty As Boolean = True

    ''' <summary>
    ''' Form location is empty
    ''' </summary>
    Private m_bLocationIsEmpty As Boolean = True

    Private m_bDisallowMaximize As Boolean

    ''' <summary>
    ''' can this form be separated from its parent using Ctl+F12 keys
    ''' </summary>
    Private m_bAllowMakeIndependent As Boolean

    ''' <summary>
    ''' Setting on how to set or change the parent of the view
    ''' </summary>
    Private m_ParentType As eParentType

    ''' <summary>
    ''' reference to the main parent form
    ''' </summary>
    Private m_Parent As Form

    ''' <summary>
    ''' Has the parent form been set?
    ''' </summary>
    Private m_bParentIsSet As Boolean = False

#End Region
#End Region

#Region "Form Setting Properties Get/Set"
    Public Property FormName() As String
        Get
            Return m_sFormName
        End Get
        Set(ByVal value As String)
            ' Taking the name also copies the parent form's current location and client size
            ' straight into the fields. The empty flags are left as they are, so ReadSettings may
            ' still replace these values.
            m_sFormName = value
            If Not IsNothing(Me.ParentForm) Then
                m_Location = Me.ParentForm.Location
                m_ClientSize = Me.ParentForm.ClientSize
            End If

        End Set
    End Property

    Public Property Location() As Point
        Get
            Return m_Location
        End Get
        Set(ByVal value As Point)
            m_Location = value
            ' A non-empty location marks it as given, and ReadSettings then keeps it instead of
            ' loading the stored one. Point(0,0) counts as empty, which lets the stored location
            ' win.
            m_bLocationIsEmpty = m_Location.IsEmpty
        End Set
    End Property

    Public WriteOnly Property LocationIsEmpty() As Boolean
        Set(ByVal value As Boolean)
            m_bLocationIsEmpty = value
        End Set
    End Property

    Public Property ClientSize() As Size
        Get
            Return m_ClientSize
        End Get
        Set(ByVal value As Size)
            m_ClientSize = value
            ' Works like Location: a non-zero size is kept by ReadSettings, while Size(0,0) lets
            ' the stored size be loaded.
            m_bSizeIsEmpty = m_ClientSize.IsEmpty
        End Set
    End Property

    Public WriteOnly Property SizeIsEmpty() As Boolean
        Set(ByVal value As Boolean)
            m_bSizeIsEmpty = value
        End Set
    End Property

    ''' <summary>
    ''' Left, Top, Width and Height write the fields directly and leave the empty flags untouched,
    ''' so ReadSettings can still overwrite a value set here.
    ''' </summary>
    Public Property Left() As Integer
        Get
            Return m_Location.X
        End Get
        Set(ByVal value As Integer)
            m_Location.X = value
        End Set
    End Property

    Public Property Top() As Integer
        Get
            Return m_Location.Y
        End Get
        Set(ByVal value As Integer)
            m_Location.Y = value
        End Set
    End Property
    Public Property Width() As Integer
        Get
            Return m_ClientSize.Width
        End Get
        Set(ByVal value As Integer)
            m_ClientSize.Width = value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return m_ClientSize.Height
        End Get
        Set(ByVal value As Integer)
            m_ClientSize.Height = value
        End Set
    End Property

    Public Property WindowState() As System.Windows.Forms.FormWindowState
        Get
            Return m_WS
        End Get
        Set(ByVal value As System.Windows.Forms.FormWindowState)
            m_WS = value
        End Set
    End Property

    Public Property DisallowMaximize() As Boolean
        Get
            Return m_bDisallowMaximize
        End Get
        Set(ByVal value As Boolean)
            m_bDisallowMaximize = value
        End Set
    End Property

    Public Property AllowMakeIndependent() As Boolean
        Get
            Return m_bAllowMakeIndependent
        End Get
        Set(ByVal value As Boolean)
            m_bAllowMakeIndependent = value
            ' Turns on KeyPreview so the form sees key presses before its focused control, which
            ' the Ctrl+F12 handling in OnKeyDown relies on. ParentForm must already be set when
            ' this is assigned.
            Me.ParentForm.KeyPreview = True
        End Set
    End Property

    Public Property ParentType() As eParentType
        Get
            Return m_ParentType
        End Get
        Set(ByVal value As eParentType)
            m_ParentType = value
        End Set
    End Property

    Public Property SkipValidation() As Boolean
        Get
            Return m_bSkipValidation
        End Get
        Set(ByVal value As Boolean)
            m_bSkipValidation = value
        End Set
    End Property
#End Region

#Region "Public functions"
    ''' <summary>
    ''' the form has been resized
    ''' </summary>
    Public Overrides Sub OnResize(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Errors from the base handling are logged instead of leaving the event handler.
        Try
            MyBase.OnResize(sender, e)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form has been moved, change the UI and save the new settings
    ''' </summary>
    Public Overrides Sub OnMove(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A move flagged by code is skipped once and the flag is cleared, so restoring a saved
            ' location is not stored again as the user's move.
            If m_bFromCode Then
                m_bFromCode = False
                Exit Sub
            Else
                MyBase.OnMove(sender, e)
                If Not (Me.ParentForm Is Nothing) AndAlso Me.ParentForm.WindowState = FormWindowState.Normal Then
                    ' Keeps the form's new location (only while the form is in Normal state).
                    Me.Location = Me.ParentForm.Location
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form has just been painted
    ''' </summary>
    Public Overrides Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Try

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Overrides Sub OnKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyDown(sender, e)
        ' Updated on every key, so SkipValidation stays True only while Escape was the last key.
        m_bSkipValidation = (e.KeyCode = Keys.Escape)
        ' Ctrl+F12 toggles the parent link. When attached, the form is detached the same way it
        ' was attached; when detached, it is reattached with the stored type and parent. The key
        ' is marked handled either way, even when detaching is not allowed.
        If e.Control AndAlso e.KeyCode = Keys.F12 Then
            If m_bAllowMakeIndependent Then
                If m_bParentIsSet Then
                    If m_ParentType = eParentType.APIParent Then
                        ' Passing Nothing gives a zero handle, which makes the window a top-level
                        ' window again.
                        SetParent(Me.ParentForm.Handle, Nothing)
                        m_bParentIsSet = False
                    ElseIf m_ParentType = eParentType.MDIParent Then
                        Me.ParentForm.MdiParent = Nothing
                        m_bParentIsSet = False
                    ElseIf m_ParentType = eParentType.Parent Then
                        Me.ParentForm.Parent = Nothing
                        m_bParentIsSet = False
                    End If
                Else
                    'It seems that user undid just Ctl+F12
                    SetParentForm(m_ParentType, m_Parent)
                End If
            Else
                m_bCtlPressed = False
            End If
            e.Handled = True
        Else
            m_bCtlPressed = False
        End If
    End Sub

    ''' <summary>
    ''' Used to set parent of the form
    ''' </summary>
    Public Overloads Sub SetParentForm(ByVal ParentType As eParentType, ByVal frm As Form)
        Try
            ' The type and parent are stored before attaching so that Ctrl+F12 can restore them
            ' later. They are kept even if attaching throws, and in that case m_bParentIsSet keeps
            ' its earlier value.
            m_ParentType = ParentType
            m_Parent = frm
            ' A ParentType outside the three enum members stores the fields but attaches nothing.
            If ParentType = eParentType.APIParent Then
                SetParent(Me.ParentForm.Handle, frm.Handle)
                m_bParentIsSet = True
            ElseIf ParentType = eParentType.MDIParent Then
                Me.ParentForm.MdiParent = frm
                m_bParentIsSet = True
            ElseIf ParentType = eParentType.Parent Then
                Me.ParentForm.Parent = frm
                m_bParentIsSet = True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Read the Form Settings
    ''' </summary>
    ''' <remarks>Settings:
    ''' FormName, (current) username, Location, ClientSize, Windowstate</remarks>
    Public Overrides Function ReadSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        ' The base read runs first and its result is ignored. An empty file name falls back to
        ' GetSettingsFileName.
        MyBase.ReadSettings(sSettingsFileName)

        Try
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then
                sFileName = Me.GetSettingsFileName
            End If
            If File.Exists(sFileName) Then
                Dim CompleteHash As ArrayList = Me.ReadBinaryFile(sFileName)
                If Not CompleteHash Is Nothing Then
                    ' Only the first item of the list holds form records. A form name of Nothing,
                    ' or one missing from the table, ends with HasData False and a False result.
                    Dim ht As Hashtable = CompleteHash(0)
                    If Not m_sFormName Is Nothing AndAlso ht.Contains(m_sFormName) Then
                        Dim data As ArrayList = ht(m_sFormName)
                        m_bFromCode = True
                        ' A location or size already given through the Location or ClientSize
                        ' properties is kept; only empty ones are filled from the file. The
                        ' location goes straight into the field, so its empty flag stays True,
                        ' while the size goes through the property and updates its flag.
                        If m_bLocationIsEmpty Then
                            m_Location = data.Item(cLOCATION)
                        End If
                        If m_bSizeIsEmpty Then
                            Me.ClientSize = data.Item(cSIZE)
                        End If
                        m_WS = data.Item(cWS)

                        ' Records with five or fewer entries carry no outer size or border, so
                        ' those fields keep their current values.
                        If data.Count > 5 Then
                            m_FormSize = data.Item(cFORMSIZE)
                            m_Border = data.Item(cBORDER)
                        End If

                        HasData = True
                        m_bFromCode = False
                        Return True
                    End If

                End If
            End If
            ' Reached when the file is missing, reads as Nothing, or has no record for this form.
            HasData = False

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    '''  This procedure writes user settings for forms into a file
    ''' </summary>
    Public Overrides Function WriteSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        ' The base write runs first and its result is ignored.
        MyBase.WriteSettings(sSettingsFileName)
        Try
            Dim completeHash As New ArrayList

            ' Collect form settings to be saved
            GetSettingsFromUI()
            ' The record is built in the order of the index constants: name, user id, location,
            ' client size, window state, outer size, border.
            Dim data As New ArrayList
            data.Add(m_sFormName)
            data.Add(UserId)
            data.Add(m_Location)
            data.Add(m_ClientSize)
            data.Add(m_WS)
            data.Add(m_FormSize)
            data.Add(m_Border)
            Dim FileName As String = sSettingsFileName
            If FileName = "" Then
                FileName = Me.GetSettingsFileName
            End If
            ' An existing file is merged: this form's record is replaced or added, and the records
            ' of other forms are kept. If the file exists but reads as Nothing, a new list holding
            ' only this form replaces its contents.
            If File.Exists(FileName) Then
                completeHash = ReadBinaryFile(FileName)
                If Not completeHash Is Nothing Then
                    Dim ht As Hashtable = completeHash(0)
                    If ht.Contains(m_sFormName) Then
                        ht(m_sFormName) = data
                    Else
                        ht.Add(m_sFormName, data)
                    End If
                    completeHash.Item(0) = ht
                Else
                    completeHash = New ArrayList
                    Dim newHT As New Hashtable
                    newHT.Add(m_sFormName, data)
                    completeHash.Add(newHT)
                End If
            Else
                ' The folder is the part before the last backslash. A name with no backslash has
                ' no folder part, and no folder is created.
                Dim iSlash As Integer = FileName.LastIndexOf("\")
                Dim fp As String = If(iSlash >= 0, FileName.Substring(0, iSlash), "")
                If fp <> "" AndAlso Not System.IO.Directory.Exists(fp) Then
                    System.IO.Directory.CreateDirectory(fp)
                End If
                Dim newHT As New Hashtable
                newHT.Add(m_sFormName, data)
                completeHash.Add(newHT)
            End If

            ' The whole list, with every form's record, is written back each time. Any failure is
            ' logged and returns False.
            Dim fw As New clsFileIO
            fw.Serialize2File(completeHash, FileName)
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' remove the form settings from the file
    ''' </summary>
    Public Overrides Function RemoveSettings(Optional ByVal sSettingsFileName As String = "") As Boolean
        ' Returns True only when a record for this form was found, removed and the file rewritten.
        ' A missing file or record leaves the file untouched and returns False.
        MyBase.RemoveSettings(sSettingsFileName)

        Try
            Dim sFileName As String = sSettingsFileName
            If sFileName = "" Then
                sFileName = Me.GetSettingsFileName
            End If
            If File.Exists(sFileName) Then
                Dim CompleteHash As ArrayList = Me.ReadBinaryFile(sFileName)
                If Not CompleteHash Is Nothing Then
                    Dim ht As Hashtable = CompleteHash(0)
                    If ht.Contains(m_sFormName) Then
                        ht.Remove(m_sFormName)
                        Dim fw As New clsFileIO
                        fw.Serialize2File(CompleteHash, sFileName)
                        Return True
                    End If
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return False

    End Function

    Public Overrides Sub ApplySettings()
        MyBase.ApplySettings()
        Try
            ' Flags the coming change of Location so that the OnMove it raises is not recorded.
            m_bFromCode = True
            Me.ParentForm.WindowState = m_WS
            ' Location and size are applied only in the Normal state; a restored Maximized or
            ' Minimized state leaves the form's bounds as they are.
            If Me.ParentForm.WindowState = FormWindowState.Normal Then
                Me.ParentForm.Location = m_Location
                ' Stored sizes are multiplied by DpiX/96, with the horizontal DPI used for heights
                ' too. At 144 DPI a client width of 800 becomes 800*144/96 = 1200. Math.Round with
                ' 0 digits rounds halves to even.
                Dim g As Graphics = Me.ParentForm.CreateGraphics()
                Dim dpix As Single
                Using g
                    dpix = g.DpiX
                End Using
                ' The stored sizes are used as they are when no border was stored, or when the
                ' current frame (Size minus ClientSize) equals the stored border. Otherwise the
                ' outer size is the stored client size plus the stored border: a client of 800x600
                ' with a border of 16x39 at 96 DPI sets Size to 816x639.
                If m_Border.IsEmpty OrElse (Me.ParentForm.Size - Me.ParentForm.ClientSize) = m_Border Then
                    Dim sz As Size = Me.ParentForm.Size - Me.ParentForm.ClientSize
                    ' A borderless form is treated as frameless, so the frame comparison below is
                    ' skipped and the stored outer size is used whenever one exists.
                    If Me.ParentForm.FormBorderStyle = FormBorderStyle.None Then
                        sz = New Size(0, 0)
                    End If
                    ' The client size is set when no outer size was stored, or when the current
                    ' frame differs from the stored outer size minus the stored client size;
                    ' otherwise the stored outer size is set. With a stored outer size of 816x639
                    ' and a client of 800x600, the difference is 16x39; if the current frame is
                    ' also 16x39, Size becomes 816x639 at 96 DPI.
                    If m_FormSize.IsEmpty OrElse (Not sz.IsEmpty AndAlso sz <> m_FormSize - m_ClientSize) Then
                        Me.ParentForm.ClientSize = New System.Drawing.Size(CInt(Math.Round(m_ClientSize.Width * dpix / 96, 0)), CInt(Math.Round(m_ClientSize.Height * dpix / 96, 0)))
                    Else
                        Me.ParentForm.Size = New System.Drawing.Size(CInt(Math.Round(m_FormSize.Width * dpix / 96, 0)), CInt(Math.Round(m_FormSize.Height * dpix / 96, 0)))
                    End If
                Else
                    Me.ParentForm.Size = New System.Drawing.Size(CInt(Math.Round((m_ClientSize.Width + m_Border.Width) * dpix / 96, 0)), CInt(Math.Round((m_ClientSize.Height + m_Border.Height) * dpix / 96, 0)))
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the form's current frame (Size minus ClientSize) from an outer size. For a form of
    ''' 816x639 with a client of 800x600, 1000x700 gives 984x661. On error the input is returned
    ''' unchanged.
    ''' </summary>
    Private Function Size2ClientSize(Sz As Size) As Size
        Size2ClientSize = Sz
        Try
            Size2ClientSize = Size.Subtract(Sz, Size.Subtract(Me.ParentForm.Size, Me.ParentForm.ClientSize))
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function
    ''' <summary>
    ''' Adds the form's current frame to a client size; for the same form, 1000x700 gives 1016x739.
    ''' On error the input is returned unchanged.
    ''' </summary>
    Private Function ClientSize2Size(cSz As Size) As Size
        ClientSize2Size = cSz
        Try
            ClientSize2Size = Size.Add(cSz, Size.Subtract(Me.ParentForm.Size, Me.ParentForm.ClientSize))
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function

#End Region

#Region "Public Enums"
    ''' <summary>
    ''' Chooses how SetParentForm attaches the form and how Ctrl+F12 detaches it: through a Win32
    ''' parent handle, the MdiParent property or the Parent property.
    ''' </summary>
    Public Enum eParentType
        APIParent = 1
        MDIParent = 2
        Parent = 3
    End Enum
#End Region

End Class
