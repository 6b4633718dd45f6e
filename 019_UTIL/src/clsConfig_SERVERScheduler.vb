' Stores scheduler settings and per-segment form values in the configuration held by the
' clsConfig_SERVER base, using its ReadValue and WriteValue calls. Five typed properties each map
' one fixed key to stored text, and only the interval is converted to an integer. The
' LoadParameters and SaveParameters families walk a form's control tree recursively. Each overload
' enumerates one container's Controls, copies values for xtb boxes, check boxes and date pickers,
' skips labels, status strips, picture boxes and buttons, and descends into every other control
' through the overload that matches its type. Keys are the field or control name joined to the
' segment text with an underscore, so a load and a save for the same segment use the same keys.
Imports ClassLibrary
Imports ClassLibrary.mdlCommon
Imports xCommonStruct
Imports System.Reflection
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Adds scheduler keys and form-binding helpers on top of clsConfig_SERVER, and stores everything
''' through the inherited ReadValue and WriteValue.
''' </summary>
Public Class clsConfig_SERVERScheduler
    Inherits clsConfig_SERVER


#Region "Variables And Properties"
    ''' <summary>
    ''' Each scheduler property reads and writes exactly one of these keys with no segment suffix,
    ''' unlike the form-bound keys built in LoadParameters and SaveParameters.
    ''' </summary>
    Private Const cSCHEDULERENDTIME As String = "SCHEDULERENDTIME"
    Private Const cSCHEDULERSTARTTIME As String = "SCHEDULERSTARTTIME"
    Private Const cSCHEDULERINTERVAL As String = "SCHEDULERINTERVAL"
    Private Const cSCHEDULERINTERVALTYPE As String = "SCHEDULERINTERVALTYPE"
    Private Const cQRY As String = "QRY"
    Private m_sUDLName As String

#End Region

    ''' <summary>
    ''' Passes both arguments to the base constructor, so the base decides which configuration is
    ''' read and written; when sUDLName is omitted the base receives an empty string.
    ''' </summary>
    Public Sub New(ByVal sCfgName As String, Optional ByVal sUDLName As String = "")
        MyBase.New(sCfgName, sUDLName)

        m_sUDLName = "xHawkeye"
    End Sub

    ''' <summary>
    ''' Same as the constructor above, except that sPath is also forwarded to the matching base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal sCfgName As String, ByVal sUDLName As String, ByVal sPath As String)

        MyBase.New(sCfgName, sUDLName, sPath)

        m_sUDLName = "xHawkeye"
    End Sub

    ''' <summary>
    ''' Stored as free text with no time format checked on read or write, so callers must agree on
    ''' the format with the code that uses the schedule.
    ''' </summary>
    Public Property SchedulerEndTime() As String
        Get
            Return (ReadValue(cSCHEDULERENDTIME))
        End Get
        Set(ByVal value As String)
            ' Calling ToString on a String returns the same text, so a Nothing value raises
            ' NullReferenceException here instead of clearing the key.
            WriteValue(cSCHEDULERENDTIME, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Read and written exactly like SchedulerEndTime, under its own key.
    ''' </summary>
    Public Property SchedulerStartTime() As String
        Get
            Return (ReadValue(cSCHEDULERSTARTTIME))
        End Get
        Set(ByVal value As String)
            WriteValue(cSCHEDULERSTARTTIME, value.ToString)
        End Set
    End Property


    ''' <summary>
    ''' Reading goes through Conv2Int, so that helper turns the stored text into an Integer; setting
    ''' writes the Integer's ToString, so 15 is stored as "15".
    ''' </summary>
    Public Property SchedulerInterval() As Integer
        Get
            Return Conv2Int(ReadValue(cSCHEDULERINTERVAL))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cSCHEDULERINTERVAL, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Query text is stored and returned unchanged under the QRY key, with no parsing in this
    ''' class.
    ''' </summary>
    Public Property Qry() As String
        Get
            Return (ReadValue(cQRY))
        End Get
        Set(ByVal value As String)
            WriteValue(cQRY, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Kept as text next to SchedulerInterval; this class does not check which values it may take.
    ''' </summary>
    Public Property SchedulerIntervalType() As String
        Get
            Return (ReadValue(cSCHEDULERINTERVALTYPE))
        End Get
        Set(ByVal value As String)
            WriteValue(cSCHEDULERINTERVALTYPE, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Loads a form through a flat dispatch: group boxes and other containers are not cast but
    ''' passed as Control, so they bind to the private Control overload of LoadParameters, which
    ''' walks their children. It has no Panel branch and prints no trace, but panels reach the same
    ''' Control overload through Else, so the keys read match LoadParameters(Form).
    ''' </summary>
    Public Sub LoadParameters1(ByVal iExchSegment As Custom.ExchSegment, ByRef ParentForm As System.Windows.Forms.Form)
        Try
            For Each ctl As Control In ParentForm.Controls

                If TypeOf ctl Is GroupBox Then
                    LoadParameters(iExchSegment, ctl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    ' Only xtb boxes flagged SaveData are filled; any other box keeps the text it
                    ' already has.
                    If xTxt.SaveData = True Then
                        ' The key uses FieldName rather than the control Name: a box with
                        ' FieldName "Port" and a segment whose ToString is "Seg1" reads the key
                        ' "Port_Seg1".
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    ' Check boxes are loaded whatever their flags and are keyed by control Name;
                    ' Conv2Bool converts the stored text, which matches the "True"/"False" that
                    ' SaveParameters writes.
                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    ' Setting DateTimePicker.Value outside its MinDate..MaxDate throws
                    ' ArgumentOutOfRangeException, which ends this loop and skips the rest of the
                    ' controls at this level.
                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    ' Any control not matched above, such as a TabControl or SplitContainer, is
                    ' walked through the Control overload; the four empty branches before this
                    ' skip labels, status strips, picture boxes and buttons together with any
                    ' children they hold.
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ' Logs and returns, so controls after the failing one in this collection are not
            ' loaded; callers higher in the recursion still go on with their own siblings.
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try


    End Sub
    ''' <summary>
    ''' Private Control counterpart of LoadParameters1(Form) with the same branches; it passes every
    ''' container straight to the Control overload of LoadParameters rather than to itself.
    ''' </summary>
    Private Sub LoadParameters1(ByVal iExchSegment As Custom.ExchSegment, ByRef ParentCtl As System.Windows.Forms.Control)

        Try
            For Each ctl As Control In ParentCtl.Controls

                If TypeOf ctl Is GroupBox Then
                    LoadParameters(iExchSegment, ctl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try


    End Sub
    ''' <summary>
    ''' Entry point for loading a whole form for one segment. GroupBox and Panel children are cast
    ''' so that the matching public overload is picked at compile time. Panel-derived controls such
    ''' as FlowLayoutPanel also pass TypeOf Panel and take that route.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal ParentForm As System.Windows.Forms.Form)

        Try
            For Each ctl As Control In ParentForm.Controls
                ' Debug.Print is compiled only into DEBUG builds; the prefix shows which overload
                ' handled the control.
                Debug.Print(String.Concat("ParentForm:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    LoadParameters(iExchSegment, grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    LoadParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    ' Because ctl is typed Control, this call binds to the private ByRef Control
                    ' overload, which enumerates the control's own children under the same rules.
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ' Each recursion level has its own Try, so an error here ends only this form-level
            ' loop after it is logged.
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same dispatch to a group box's children; nested group boxes and panels recurse
    ''' back into these overloads, so any depth of nesting is followed.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal grp As System.Windows.Forms.GroupBox)

        Try
            For Each ctl As Control In grp.Controls
                Debug.Print(String.Concat("grp:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    LoadParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    LoadParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Fallback walker for containers matched by no type test, such as tab pages; ParentCtl is
    ''' never reassigned, so passing it ByRef has no effect on the caller's variable.
    ''' </summary>
    Private Sub LoadParameters(ByVal iExchSegment As Custom.ExchSegment, ByRef ParentCtl As System.Windows.Forms.Control)

        Try
            ' Enumerates the children of any control; a control with no children ends the call at
            ' once without reading any key.
            For Each ctl As Control In ParentCtl.Controls
                Debug.Print(String.Concat("Control:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    LoadParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    LoadParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Handles a panel's children with the same branches as the GroupBox overload, so the kind of
    ''' container holding a control does not change the key it reads.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal pnl As System.Windows.Forms.Panel)

        Try
            For Each ctl As Control In pnl.Controls
                Debug.Print(String.Concat("pnl:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    LoadParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    LoadParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        xTxt.Text = ReadValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString))
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim Chk As CheckBox = CType(ctl, CheckBox)

                    Chk.Checked = Conv2Bool(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    dtp.Value = Conv2Date(ReadValue(String.Concat(ctl.Name, "_", iExchSegment.ToString)))
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    LoadParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ' A failure here stops only this panel's remaining children; the enclosing overload
            ' carries on with its next sibling.
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a whole form's values for one segment, matching LoadParameters branch for branch, so
    ''' each key written here is the key that a later load reads.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal ParentForm As System.Windows.Forms.Form)

        Try
            For Each ctl As Control In ParentForm.Controls
                Debug.Print(String.Concat("ParentForm:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    SaveParameters(iExchSegment, grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    SaveParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        ' Text is trimmed before it is stored, so leading and trailing spaces are
                        ' lost on the round trip; boxes without SaveData are not written at all.
                        WriteValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString), xTxt.Text.Trim)
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim chk As CheckBox = CType(ctl, CheckBox)

                    ' Boolean.ToString stores "True" or "False", and every check box is saved
                    ' under its control Name.
                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), chk.Checked.ToString)
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    ' DateTime.ToString writes the date and time in the current culture's general
                    ' format, so reading it back depends on Conv2Date parsing that format under
                    ' the same culture.
                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), dtp.Value.ToString)
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    ' Unmatched controls go to the private Control overload, which saves their
                    ' children under these same rules.
                    SaveParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ' A WriteValue failure stops saving the rest of this container's controls; enclosing
            ' levels still continue with their own.
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Saves a group box's children with the same branches, recursing into nested group boxes and
    ''' panels through their own overloads.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal grp As System.Windows.Forms.GroupBox)

        Try
            For Each ctl As Control In grp.Controls
                Debug.Print(String.Concat("grp:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    SaveParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    SaveParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        WriteValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString), xTxt.Text.Trim)
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim chk As CheckBox = CType(ctl, CheckBox)

                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), chk.Checked.ToString)
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), dtp.Value.ToString)
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    SaveParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Private fallback for containers of any other type; each call catches its own errors, so a
    ''' failure inside one tab page does not stop its siblings from being saved.
    ''' </summary>
    Private Sub SaveParameters(ByVal iExchSegment As Custom.ExchSegment, ByRef ParentCtl As System.Windows.Forms.Control)

        Try
            For Each ctl As Control In ParentCtl.Controls
                Debug.Print(String.Concat("Control:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    SaveParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    SaveParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        WriteValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString), xTxt.Text.Trim)
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim chk As CheckBox = CType(ctl, CheckBox)

                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), chk.Checked.ToString)
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), dtp.Value.ToString)
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    SaveParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the children of a panel, including Panel-derived layout panels, with the same key
    ''' rules as the form and group box overloads.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As Custom.ExchSegment, ByVal pnl As System.Windows.Forms.Panel)

        Try
            For Each ctl As Control In pnl.Controls
                Debug.Print(String.Concat("pnl:", ctl.Name, "-", ctl.GetType.ToString))
                If TypeOf ctl Is System.Windows.Forms.GroupBox Then
                    Dim _grp As System.Windows.Forms.GroupBox = CType(ctl, System.Windows.Forms.GroupBox)
                    SaveParameters(iExchSegment, _grp)
                ElseIf TypeOf ctl Is System.Windows.Forms.Panel Then
                    Dim _pnl As System.Windows.Forms.Panel = CType(ctl, System.Windows.Forms.Panel)
                    SaveParameters(iExchSegment, _pnl)
                ElseIf TypeOf ctl Is xtb.xtb Then
                    Dim xTxt As xtb.xtb = CType(ctl, xtb.xtb)

                    If xTxt.SaveData = True Then
                        WriteValue(String.Concat(xTxt.FieldName, "_", iExchSegment.ToString), xTxt.Text.Trim)
                    End If
                ElseIf TypeOf ctl Is CheckBox Then
                    Dim chk As CheckBox = CType(ctl, CheckBox)

                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), chk.Checked.ToString)
                ElseIf TypeOf ctl Is DateTimePicker Then
                    Dim dtp As DateTimePicker = CType(ctl, DateTimePicker)

                    ' The stored text for a picker goes under the same Name-plus-segment key that
                    ' LoadParameters passes to Conv2Date.
                    WriteValue(String.Concat(ctl.Name, "_", iExchSegment.ToString), dtp.Value.ToString)
                ElseIf (TypeOf ctl Is System.Windows.Forms.Label) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.StatusStrip) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.PictureBox) Then
                ElseIf (TypeOf ctl Is System.Windows.Forms.Button) Then
                Else
                    ' Descends into any other container through the Control overload, so controls
                    ' nested inside it are saved too.
                    SaveParameters(iExchSegment, ctl)
                End If
            Next

        Catch ex As Exception
            ' Logs the error; saving stops for this panel only, and keys already written before
            ' the failure stay written.
            ErrorLog_Common(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub
End Class
