Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports ClassLibrary

''' <summary>
''' Hooks a form through ParentForm so its Load and Closing events drive ReadSettings,
''' WriteSettings, ApplySettings and GetSettingsFromUI. Those methods do nothing here and are meant
''' to be overridden. ResizeEnd snaps MDI children to the parent's edges, and Escape can close the
''' form.
''' </summary>
Public Class clsSettings

    Public Delegate Sub AfterFormLoadEventHandler()
    ''' <summary>
    ''' Raised as the last step of OnLoad, after ApplySettings. If anything earlier in OnLoad
    ''' throws, the error is logged and the event is not raised.
    ''' </summary>
    Public Event AfterFormLoad As AfterFormLoadEventHandler
    ''' <summary>
    ''' Set only by the UserId setter, so UserId must be assigned before FillDefaultValues or
    ''' SaveDefaultValues run. Otherwise clsPersistValues is given Nothing as its file.
    ''' </summary>
    Private m_sConfigFile As String

    Private m_ParentForm As Form
    Public Property ParentForm() As Form
        Get
            Return m_ParentForm
        End Get
        Set(ByVal value As Form)
            ' Handlers are added on every assignment and none are removed, so assigning twice runs
            ' each handler twice. Assign before the form loads, or OnLoad never runs.
            m_ParentForm = value
            With m_ParentForm
                AddHandler .Closing, AddressOf OnClosing
                AddHandler .Resize, AddressOf OnResize
                AddHandler .ResizeEnd, AddressOf OnResizeEnd
                AddHandler .Move, AddressOf OnMove
                AddHandler .Load, AddressOf OnLoad
                AddHandler .KeyDown, AddressOf OnKeyDown
                AddHandler .Paint, AddressOf OnPaint
            End With
        End Set
    End Property

    Private m_sUserId As String
    Public Property UserId() As String
        Get
            Return m_sUserId
        End Get
        Set(ByVal value As String)
            m_sUserId = value
            m_sConfigFile = Application.StartupPath & "\" & m_sUserId & "\DefaultValues.cfg"
        End Set
    End Property

    Private m_bHasData As Boolean
    ''' <summary>
    ''' OnLoad tests the field first and this property second, so an override of HasData only
    ''' affects the fallback from the default file to GetSettingsFromUI.
    ''' </summary>
    Public Overridable Property HasData() As Boolean
        Get
            Return m_bHasData
        End Get
        Set(ByVal value As Boolean)
            m_bHasData = value
        End Set
    End Property

    Private m_bCloseOnEscapeKey As Boolean
    Public Property CloseOnEscapeKey() As Boolean
        Get
            Return m_bCloseOnEscapeKey
        End Get
        Set(ByVal value As Boolean)
            m_bCloseOnEscapeKey = value
        End Set
    End Property

    Private m_sFileName As String
    Public Property FileName() As String
        Get
            Dim sName As String = Reflection.Assembly.GetEntryAssembly.GetName.Name
            ' Lazily defaults to <startup>\<entry assembly name>_def.gst. GetSettingsFileName and
            ' CleanUp apply the same default to the field directly.
            If m_sFileName Is Nothing Then m_sFileName = Application.StartupPath & "\" & sName & "_def.gst"
            Return m_sFileName
        End Get
        Set(ByVal value As String)
            m_sFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Empty hook kept overridable so derived classes can react to resizing; OnMove below works the
    ''' same way.
    ''' </summary>
    Public Overridable Sub OnResize(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Public Overridable Sub OnResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' Snap tolerance in pixels for both axes: an edge strictly within 15 px of a target
            ' moves onto it. Example: Left = 10 becomes 0, but Left = -20 is not snapped to 0.
            Dim iLeftDiff As Integer = 15
            With m_ParentForm
                Dim objParent As Form = .MdiParent
                ' Snapping applies only to MDI children; a form without an MdiParent is left where
                ' it is.
                If Not objParent Is Nothing Then
                    If .Left < iLeftDiff And .Left > -iLeftDiff Then
                        .Left = 0
                    Else
                        ' Starts at 4 and adds the width of each visible control docked left or
                        ' right on the MDI parent. The total is subtracted from the parent's
                        ' client width to give the right snap edge.
                        Dim iRightSum As Integer = 4
                        For Each ctl As Control In objParent.Controls
                            If ctl.Visible AndAlso (ctl.Dock = DockStyle.Left OrElse ctl.Dock = DockStyle.Right) Then
                                iRightSum += ctl.Width
                            End If
                        Next
                        Dim iWidth As Integer = objParent.ClientRectangle.Width - iRightSum
                        ' Example: client width 1000 with one visible 200 px left-docked panel
                        ' gives iWidth 796. A form with Left 500 and Width 290 ends at 790, which
                        ' lies in 781–811, so Left becomes 506 and its right edge sits at 796.
                        If .Left + .Width >= iWidth - iLeftDiff AndAlso .Left + .Width <= iWidth + iLeftDiff Then
                            .Left = iWidth - .Width - 0
                        End If
                    End If
                    ' The vertical pass mirrors the horizontal one, using the heights of visible
                    ' controls docked top or bottom for the bottom snap edge.
                    If .Top < iLeftDiff And .Top > -iLeftDiff Then
                        .Top = 0
                    Else
                        Dim iTopSum As Integer = 4
                        For Each ctl As Control In objParent.Controls
                            If ctl.Visible AndAlso (ctl.Dock = DockStyle.Bottom OrElse ctl.Dock = DockStyle.Top) Then
                                iTopSum += ctl.Height
                            End If
                        Next
                        Dim iHeight As Integer = objParent.ClientRectangle.Height - iTopSum
                        If .Top + .Height >= iHeight - iLeftDiff AndAlso .Top + .Height <= iHeight + iLeftDiff Then
                            .Top = iHeight - .Height
                        End If
                    End If
                End If
            End With

        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Public Overridable Sub OnMove(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Calls WriteSettings with its default empty name, leaving the target file to the derived
    ''' class. The close is never cancelled here.
    ''' </summary>
    Public Overridable Sub OnClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            WriteSettings()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Public Overridable Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Order matters: CleanUp also initialises m_sFileName, which the fallback read passes
        ' directly. ApplySettings must come after whichever source filled the settings.
        Try

            'Cleanup
            CleanUp()

            'Load the latest data file
            ReadSettings()
            ' Fallback chain: first the default file, then whatever GetSettingsFromUI collects
            ' from the form's controls.
            If Not m_bHasData Then

                'If Settings.dat is not found then try to load default file
                ReadSettings(m_sFileName)
                If Not HasData Then

                    'If no defaults are found then load defaults from UI
                    GetSettingsFromUI()

                End If
            End If

            'Now change the UI object's settings
            ApplySettings()

            RaiseEvent AfterFormLoad()

        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Public Overridable Sub OnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' For keys pressed in child controls, KeyDown reaches the form only when its
            ' KeyPreview is True. So Escape closes the form only then, or when the form itself has
            ' focus.
            If m_bCloseOnEscapeKey Then
                If e.KeyCode = Keys.Escape Then
                    m_ParentForm.Close()
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Empty hook attached to Paint for derived classes to override.
    ''' </summary>
    Public Overridable Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    'Implement the skeleton method in each derived class
    Public Overridable Function ReadSettings(Optional ByVal sSettingsFileName As String = "") As Boolean

    End Function

    'Implement the skeleton method in each derived class
    Public Overridable Function WriteSettings(Optional ByVal sSettingsFileName As String = "") As Boolean

    End Function

    'Implement the skeleton method in each derived class
    Public Overridable Function RemoveSettings(Optional ByVal sSettingsFileName As String = "") As Boolean

    End Function

    'Implement the skeleton method in each derived class
    Public Overridable Sub ApplySettings()

    End Sub

    'Implement the skeleton method in each derived class
    Public Overridable Sub GetSettingsFromUI()

    End Sub

    Public Function GetSettingsFileName() As String

        Try
            Dim sName As String = Reflection.Assembly.GetEntryAssembly.GetName.Name
            If m_sFileName Is Nothing Then m_sFileName = Application.StartupPath & "\" & sName & "_def.gst"
            Dim sFileName As String = m_sFileName.Replace("_def.gst", ".gst")
            Dim iIndex As Integer = sFileName.LastIndexOf("\") + 1
            Return sFileName.Substring(0, iIndex) & m_sUserId & "\" & sFileName.Substring(iIndex)
        Catch ex As Exception
            ErrorLogNew(ex, "")
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Deserializes an ArrayList from sFile. It returns Nothing if the file cannot be opened, if
    ''' deserializing fails, or if the root object cannot convert to ArrayList; the last two cases
    ''' are logged.
    ''' </summary>
    Public Function ReadBinaryFile(ByVal sFile As String) As ArrayList
        Dim fs As FileStream = Nothing
        Try
            Dim dt As DateTime = Now
            ' Retries the open back to back, with no wait, until it succeeds or more than 10
            ' seconds have passed since the first try. A file briefly locked elsewhere can still
            ' be read, and FileShare.Read lets other readers open it too.
            While True
                Try
                    fs = New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Exit While
                Catch ex As Exception
                    Dim ts As TimeSpan = Now.Subtract(dt)
                    If ts.TotalSeconds > 10 Then Exit While
                End Try
            End While
            If Not fs Is Nothing Then
                Dim bf As New BinaryFormatter()
                ' Simple style does not require the saved assembly version to match, and the
                ' binder decides which types may be created while reading.
                bf.AssemblyFormat = Runtime.Serialization.Formatters.FormatterAssemblyStyle.Simple
                bf.Binder = New MyDeserializationBinder()
                Return bf.Deserialize(fs)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
            Return Nothing
        Finally
            ' Runs on every path, including after the Return statements, so the stream is closed
            ' whether or not reading succeeded.
            If Not fs Is Nothing Then
                fs.Close()
                fs = Nothing
            End If
        End Try
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''
    'Read the values from config file
    Public Overridable Sub FillDefaultValues(ByVal frm As Form)
        Try
            ' When the config file is absent nothing is filled, and the controls keep their
            ' current values.
            Dim objPV As New clsPersistValues(m_sConfigFile)
            If objPV.FileExists Then

                'Loop through all the controls on the form
                For Each ctl As Control In frm.Controls
                    FillDefaultValues(objPV, ctl)
                Next
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try

    End Sub

    Private Sub FillDefaultValues(ByRef objPV As clsPersistValues, ByVal ParentCtl As Control)
        Try
            ' xtb.xtb controls are keyed by FieldName, and only when SaveData is set; radio, check
            ' and combo boxes are keyed by Name. Only controls matching none of these are searched
            ' for children. A failure on one control is logged, and its siblings are still
            ' visited.
            If TypeOf ParentCtl Is xtb.xtb Then

                'Save the text box values
                Dim objTxt As xtb.xtb = CType(ParentCtl, xtb.xtb)
                If objTxt.SaveData Then
                    objTxt.Text = objPV.ReadValue(objTxt.FieldName)
                End If

            ElseIf TypeOf ParentCtl Is RadioButton Then
                Dim rdButton As RadioButton = CType(ParentCtl, RadioButton)
                ' Any stored value other than true, in any letter case, unchecks the control.
                rdButton.Checked = GetBooleanValue(objPV.ReadValue(rdButton.Name))

            ElseIf TypeOf ParentCtl Is CheckBox Then
                Dim chkBox As CheckBox = CType(ParentCtl, CheckBox)
                chkBox.Checked = GetBooleanValue(objPV.ReadValue(chkBox.Name))

            ElseIf TypeOf ParentCtl Is ComboBox Then
                Dim cmbBox As ComboBox = CType(ParentCtl, ComboBox)
                cmbBox.Text = objPV.ReadValue(cmbBox.Name)

            ElseIf ParentCtl.HasChildren Then

                'Loop through all the controls on the form
                For Each ctl As Control In ParentCtl.Controls
                    FillDefaultValues(objPV, ctl)
                Next

            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''
    'Save the form settings in the config file
    Public Overridable Sub SaveDefaultValues(ByVal frm As Form)
        Try
            ' Values from all controls go into one clsPersistValues, which is written to the file
            ' once at the end.
            Dim objPV As New clsPersistValues(m_sConfigFile)

            'Loop through all the controls on the form
            For Each ctl As Control In frm.Controls
                SaveDefaultValues(objPV, ctl)
            Next

            objPV.SaveToFile(False)
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try

    End Sub

    Private Sub SaveDefaultValues(ByRef objPV As clsPersistValues, ByVal ParentCtl As Control)
        Try
            'Save the values for all the controls
            If TypeOf ParentCtl Is xtb.xtb Then

                'Save the text box values
                Dim objTxt As xtb.xtb = CType(ParentCtl, xtb.xtb)
                ' Keys here match FillDefaultValues exactly, so values round-trip.
                ' Boolean.ToString writes True or False, which GetBooleanValue reads back
                ' case-insensitively.
                If objTxt.SaveData Then
                    objPV.WriteValue(objTxt.FieldName, objTxt.Text)
                End If

            ElseIf TypeOf ParentCtl Is RadioButton Then
                Dim rdButton As RadioButton = CType(ParentCtl, RadioButton)
                objPV.WriteValue(rdButton.Name, rdButton.Checked.ToString())

            ElseIf TypeOf ParentCtl Is CheckBox Then
                Dim chkBox As CheckBox = CType(ParentCtl, CheckBox)
                objPV.WriteValue(chkBox.Name, chkBox.Checked.ToString())

            ElseIf TypeOf ParentCtl Is ComboBox Then
                Dim cmbBox As ComboBox = CType(ParentCtl, ComboBox)
                objPV.WriteValue(cmbBox.Name, cmbBox.Text)

            ElseIf ParentCtl.HasChildren Then

                'Loop through all the controls on the form
                For Each ctl As Control In ParentCtl.Controls
                    SaveDefaultValues(objPV, ctl)
                Next

            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Case-insensitive: "True" and "TRUE" give True, while Nothing, "1" or "yes" give False.
    ''' </summary>
    Public Function GetBooleanValue(ByVal pValue As String) As Boolean
        If pValue Is Nothing Then
            Return False
        Else
            Return String.Compare(pValue, "true", True) = 0
        End If
    End Function

    ''' <summary>
    ''' Returns its argument unchanged, so callers can pass either a string or a Boolean.
    ''' </summary>
    Public Function GetBooleanValue(ByVal pValue As Boolean) As Boolean
        Return pValue
    End Function

    ''' <summary>
    ''' Runs only when default.dat sits beside the default .gst file. It then deletes default.dat
    ''' and, if the user's Settings.dat exists, copies it over the per-user .gst. Because
    ''' default.dat is deleted, this happens once each time that file appears.
    ''' </summary>
    Public Sub CleanUp()
        Try
            Dim sName As String = Reflection.Assembly.GetEntryAssembly.GetName.Name
            If m_sFileName Is Nothing Then m_sFileName = Application.StartupPath & "\" & sName & "_def.gst"
            Dim bFileExists As Boolean = File.Exists(m_sFileName)

            ' Folder part of the default file, trailing backslash included; for example C:\App\
            ' for C:\App\Tool_def.gst.
            Dim sPath As String = m_sFileName.Substring(0, m_sFileName.LastIndexOf("\") + 1)
            Dim bDefaultExists As Boolean = File.Exists(sPath & "default.dat")
            If bFileExists AndAlso bDefaultExists Then
                File.Delete(sPath & "default.dat")

                Dim sSettings As String = Application.StartupPath & "\" & m_sUserId & "\Settings.dat"
                If File.Exists(sSettings) Then
                    Dim sPrevSettings As String = GetSettingsFileName()
                    ' File.Copy without the overwrite flag throws when the target exists, so the
                    ' old copy is deleted first.
                    If File.Exists(sPrevSettings) Then File.Delete(sPrevSettings)

                    File.Copy(sSettings, sPrevSettings)
                End If

            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try

    End Sub

End Class

''' <summary>
''' Resolves each type named in a settings stream. Types saved under the CreateGridSettings assembly
''' are redirected to this assembly. Any type that neither belongs to this assembly nor passes
''' TableDeserializationBinder.IsPermittedType with the listed types is rejected.
''' </summary>
Friend NotInheritable Class MyDeserializationBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    ' Besides this assembly's own types, the types that settings are saved with.
    Private Shared ReadOnly m_aSettingTypes As Type() = {GetType(Object), GetType(String), GetType(DateTime), GetType(Decimal), _
                                                         GetType(ArrayList), GetType(Hashtable), GetType(Rectangle), GetType(Point), _
                                                         GetType(Size), GetType(Color), GetType(Font)}

    Public Overrides Function BindToType(ByVal sAssemblyName As String, ByVal sTypeName As String) As Type

        Dim typeToDeserialize As Type = Nothing
        Dim bChanged As Boolean
        Dim sLog As String = ""
        Try
            ' sLog collects a trace of the resolution. It is written to SettingsLog.txt only when
            ' a remap happened or an exception occurs.
            sLog &= "sAssemblyName : " & sAssemblyName & vbCrLf & "sTypeName : " & sTypeName & vbCrLf
            Dim sCurrAssembly As String = Reflection.Assembly.GetExecutingAssembly.FullName
            sLog &= "sCurrAssembly : " & sCurrAssembly & vbCrLf
            If sAssemblyName = "CreateGridSettings, Version=1.0.0.0, Culture=neutral, PublicKeyToken=null" Then
                bChanged = True
                sLog &= "Entered into IF condition, Assigned CurrAssembly to AssemblyName " & vbCrLf
                sAssemblyName = sCurrAssembly

                Dim sAppName As String = Reflection.Assembly.GetExecutingAssembly.GetName.Name
                sLog &= "AppName obtained : " & sAppName & vbCrLf
                sTypeName = sTypeName.Replace("CreateGridSettings", sAppName)
                sLog &= "TypeName = " & sTypeName & vbCrLf
            End If

            ' To follow a particular type across different versions of an Assembly
            ' this method can be changed to return a particular Type just by
            ' ignoring the sAssemblyName passed to this method.
            typeToDeserialize = Type.[GetType](String.Format("{0}, {1}", sTypeName, sAssemblyName))
            ' Only the types that settings are saved with are bound; any other type stops the read.
            If typeToDeserialize Is Nothing OrElse (typeToDeserialize.Assembly IsNot Reflection.Assembly.GetExecutingAssembly() _
                AndAlso TableDeserializationBinder.IsPermittedType(typeToDeserialize, m_aSettingTypes) = False) Then
                ' Type.GetType returns Nothing for an unknown name instead of throwing, hence the
                ' Nothing test. This throw lands in the Catch below, the formatter stops, and
                ' ReadBinaryFile logs the error and returns Nothing.
                Throw New Runtime.Serialization.SerializationException("Type is not permitted in settings files: " & sTypeName)
            End If

            sLog &= vbCrLf
            ' On a successful bind, the log is written only when the assembly name was remapped.
            If bChanged Then
                Dim objFile As New ClassLibrary.clsFileIO
                objFile.WriteToFile(Application.StartupPath & "\SettingsLog.txt", sLog, False)
                objFile = Nothing
            End If

        Catch ex As Exception
            ' Any failure, including the rejection above, writes the trace collected so far before
            ' rethrowing.
            Dim objFile As New ClassLibrary.clsFileIO
            objFile.WriteToFile(Application.StartupPath & "\SettingsLog.txt", sLog, False)
            objFile = Nothing
            Throw ex
        Finally
        End Try

        Return typeToDeserialize
    End Function
End Class
