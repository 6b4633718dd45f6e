Imports System.Reflection
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures

Namespace xHawkEyeClient
''' <summary>
''' The main window's own setup: an MDI container whose menu strip is built from the AssignNewTags
''' table, and the members the reply handlers call on it (logout, shutdown, menu captions, dynamic
''' reports).
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The access code one row of the AssignNewTags table names (between 1023 and 1025).</summary>
    Private Const MF_BYPOSITION As Integer = &H400

    Private Delegate Sub dgSetMenuTags(ByVal iAppID As Integer, ByVal htMenua As Hashtable)
    Private Delegate Sub dgSetSubMenuTags1(ByVal oMenu As ToolStripItem, ByVal iAppID As Integer, ByVal htMenua As Hashtable)
    Private Delegate Sub dgAuto_LiveMgnUtilizationFrmOpen()
    Private Delegate Sub dgMessage(ByVal sMsg As String)
    Private Delegate Sub dgBytes(ByVal bytesRecd() As Byte)

    ''' <summary>Form (or form name) to the menu item that opened it, given back its Enabled when the form closes.</summary>
    Private m_htFormMenu As New Hashtable

    Public Sub New()
        InitializeComponent()
        AssignNewTags()
    End Sub

    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip With {.Name = "MenuStrip1"}
        CreateMenuItems()
        Dim arr(,) As Object = MenuTable()
        For i As Integer = 0 To arr.GetUpperBound(0)
            Dim oItem As ToolStripMenuItem = arr(i, 0)
            oItem.Text = arr(i, 1)
            If arr(i, 4) Is Nothing Then MenuStrip1.Items.Add(oItem) Else DirectCast(arr(i, 4), ToolStripMenuItem).DropDownItems.Add(oItem)
        Next
        PlaceUnlistedMenuItems()
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "MDImain"
        Me.Text = System.Windows.Forms.Application.ProductName
        Me.WindowState = FormWindowState.Maximized
        For Each oCtl As Control In Me.Controls
            If TypeOf oCtl Is MdiClient Then AddHandler oCtl.ControlRemoved, AddressOf MdiChildRemoved
        Next
    End Sub

    ''' <summary>Opens the password change as a child window; closing it gives the menu item back.</summary>
    Private Sub mnuMain_ChangePassword_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_ChangePassword.Click
        Try
            If objfrmChngPwd Is Nothing OrElse objfrmChngPwd.IsDisposed Then objfrmChngPwd = New frmChangePasswordNew
            objfrmChngPwd.MdiParent = Me
            mnuMain_ChangePassword.Enabled = False
            objfrmChngPwd.Show()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>Logs out; the server's answer (ProcessLogoutResponse) closes the window and the program.</summary>
    Private Sub mnuMain_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMain_Exit.Click
        Try
            If g_objclient.IsConnected Then SendLogOutRequest(g_sLoginId) Else Me.Close()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Notes the menu item that opened a form (the form itself, or its name where it is the only one so named);
    ''' where another item's window is taken over, that item is given back.
    ''' </summary>
    Public Sub Add2HT(ByVal oForm As Object, ByVal oMenu As Object)
        Dim oOld As ToolStripItem = TryCast(m_htFormMenu(oForm), ToolStripItem)
        If oOld IsNot Nothing AndAlso oOld IsNot oMenu Then oOld.Enabled = True
        m_htFormMenu(oForm) = oMenu
    End Sub

    Private Sub MdiChildRemoved(ByVal sender As Object, ByVal e As ControlEventArgs)
        Dim oMenu As ToolStripItem = TryCast(If(m_htFormMenu(e.Control), m_htFormMenu(e.Control.Name)), ToolStripItem)
        m_htFormMenu.Remove(e.Control)
        If oMenu IsNot Nothing Then oMenu.Enabled = True
    End Sub

    ''' <summary>Server's answer to this client's logout: the link is closed and the program ends.</summary>
    Public Sub ProcessLogoutResponse(ByVal bytesRecd() As Byte)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dgBytes(AddressOf ProcessLogoutResponse), New Object() {bytesRecd})
            Else
                g_bServerConnected = False
                g_objclient.Disconnect("Logout")
                Me.Close()
            End If
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The server shuts this client down: its message is shown and the program ends.</summary>
    Public Sub PerformShutDown(ByVal sMsg As String)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dgMessage(AddressOf PerformShutDown), New Object() {sMsg})
            Else
                MsgBox(sMsg, MsgBoxStyle.Exclamation)
                g_objclient.Disconnect("Shutdown by server")
                End
            End If
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Delegate Sub dgChangeMenuCaption(ByVal dt As DataTable)
    ''' <summary>Captions the server sends: each row names a menu item (MenuName) and its text (Caption).</summary>
    Public Sub ChangeMenuCaption(ByVal dt As DataTable)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dgChangeMenuCaption(AddressOf ChangeMenuCaption), New Object() {dt})
            Else
                For Each oRow As DataRow In dt.Rows
                    Dim oItem As ToolStripItem = FindMenuItem(MenuStrip1.Items, oRow("MenuName").ToString.Trim)
                    If oItem IsNot Nothing Then oItem.Text = oRow("Caption").ToString
                Next
            End If
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The menu item of that name at any depth (Mono's Items.Find does not look into the drop-downs).</summary>
    Private Function FindMenuItem(ByVal oItems As ToolStripItemCollection, ByVal sName As String) As ToolStripItem
        For Each oItem As ToolStripItem In oItems
            If oItem.Name = sName Then Return oItem
            If TypeOf oItem Is ToolStripMenuItem Then
                Dim oFound As ToolStripItem = FindMenuItem(DirectCast(oItem, ToolStripMenuItem).DropDownItems, sName)
                If oFound IsNot Nothing Then Return oFound
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>A dynamic report's data goes to the open dynamic report windows; each takes only its own report code.</summary>
    Public Sub populateDynamicReport(ByVal dt As DataTable, ByVal MsgCode As MessageCodes, ByVal iReportCode As Integer)
        For Each oForm As Form In Me.MdiChildren
            If TypeOf oForm Is xHawkeyeClientUtil.frmDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDynamincReport).PopulateData(dt, iReportCode)
            If TypeOf oForm Is xHawkeyeClientUtil.frmDualDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDualDynamincReport).PopulateData(dt, iReportCode)
        Next
    End Sub

    Public Sub populateDynamicReport1(ByVal ds As DataSet, ByVal MsgCode As MessageCodes, ByVal iReportCode As Integer)
        For Each oForm As Form In Me.MdiChildren
            If TypeOf oForm Is xHawkeyeClientUtil.frmDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDynamincReport).PopulateData1(ds, iReportCode)
            If TypeOf oForm Is xHawkeyeClientUtil.frmDualDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDualDynamincReport).PopulateData1(ds, iReportCode)
        Next
    End Sub

    Public Sub ShowErrMsg(ByVal oErrorMessage As ErrorMessage)
        For Each oForm As Form In Me.MdiChildren
            If TypeOf oForm Is xHawkeyeClientUtil.frmDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDynamincReport).ShowErrMsg(oErrorMessage)
            If TypeOf oForm Is xHawkeyeClientUtil.frmDualDynamincReport Then DirectCast(oForm, xHawkeyeClientUtil.frmDualDynamincReport).ShowErrMsg(oErrorMessage)
        Next
    End Sub

End Class
End Namespace
