Imports LimitStructure.mdlStructureServer

''' <summary>
''' The main window: the limit menus, the server lamp and the activity line. It asks for the login
''' when shown; the menus open once the server accepts it. Calls from the socket thread are
''' marshalled through Invoke.
''' </summary>
Public Class MDIMain
    Inherits Form

    Friend WithEvents mnuLimit_New As New ToolStripMenuItem("&New Limit Request")
    Friend WithEvents mnuViewAllLimit As New ToolStripMenuItem("&View All Limit")
    Friend WithEvents mnuRequestAndApprove As New ToolStripMenuItem("&Request And Approve By HO")
    Friend picOnOff As New PictureBox With {.Size = New Size(16, 16), .Dock = DockStyle.Left}
    Private lblServer As New Label With {.Dock = DockStyle.Left, .AutoSize = True, .Padding = New Padding(4, 2, 12, 0)}
    Private lblActivity As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(4, 2, 0, 0)}

    Public Sub New()
        Me.Text = "xLimitStation"
        Me.IsMdiContainer = True
        Me.StartPosition = FormStartPosition.Manual
        Me.Bounds = Screen.PrimaryScreen.WorkingArea
        Dim mnuMain As New MenuStrip
        Dim mnuLimit As New ToolStripMenuItem("&Limit")
        mnuLimit.DropDownItems.AddRange(New ToolStripItem() {mnuLimit_New, mnuViewAllLimit, mnuRequestAndApprove})
        mnuMain.Items.Add(mnuLimit)
        Dim pnlStatus As New Panel With {.Dock = DockStyle.Bottom, .Height = 20}
        pnlStatus.Controls.AddRange(New Control() {lblActivity, lblServer, picOnOff})
        Me.Controls.Add(pnlStatus)
        Me.Controls.Add(mnuMain)
        Me.MainMenuStrip = mnuMain
        EnableMenus(False, False)
    End Sub

    Private Sub EnableMenus(ByVal bLoggedIn As Boolean, ByVal bHO As Boolean)
        mnuLimit_New.Enabled = bLoggedIn
        mnuViewAllLimit.Enabled = bLoggedIn
        mnuRequestAndApprove.Enabled = bLoggedIn AndAlso bHO
    End Sub

    Private Sub MDIMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        g_objfrmLogin = New frmLogin
        g_objfrmLogin.MdiParent = Me
        g_objfrmLogin.Show()
    End Sub

    Private Sub MDIMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        g_Exit = True
        If g_objclient.IsConnected Then
            RequestLogOff()
            g_objclient.Disconnect("Station closed")
        End If
    End Sub

    Public Sub OnLoginResponse(ByVal stResp As LoginResponse)
        If InvokeRequired Then Invoke(New Action(Of LoginResponse)(AddressOf OnLoginResponse), stResp) : Exit Sub
        If stResp.Success Then
            Me.Text = "xLimitStation - " & stResp.UserName & " (" & stResp.BranchID & ")"
            EnableMenus(True, stResp.IsHoLogin <> 0)
            g_objfrmLogin.Close()
            ShowActivity(stResp.Message)
        Else
            g_objfrmLogin.OnLoginFailed(stResp.Message)
        End If
    End Sub

    ''' <summary>Paints the server lamp and names the server beside it.</summary>
    Public Sub DrawFilledCircle(ByVal pic As PictureBox, ByVal oColor As Color, ByVal sServer As String)
        If InvokeRequired Then Invoke(New Action(Of PictureBox, Color, String)(AddressOf DrawFilledCircle), pic, oColor, sServer) : Exit Sub
        Dim bmp As New Bitmap(pic.Width, pic.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.FillEllipse(New SolidBrush(oColor), 2, 2, pic.Width - 5, pic.Height - 5)
        End Using
        pic.Image = bmp
        lblServer.Text = sServer
    End Sub

    Public Sub ShowActivity(ByVal sMsg As String)
        If InvokeRequired Then Invoke(New Action(Of String)(AddressOf ShowActivity), sMsg) : Exit Sub
        lblActivity.Text = Now.ToString("HH:mm:ss") & "  " & sMsg
    End Sub

    Public Sub DispChqImg(ByVal abImage() As Byte)
        If InvokeRequired Then Invoke(New Action(Of Byte())(AddressOf DispChqImg), abImage) : Exit Sub
        Dim frm As New frmUploadCheque(abImage, "")
        frm.ShowDialog(Me)
    End Sub

    Public Sub ShowHoMsg1(ByVal stMsg As stMessageAll)
        If InvokeRequired Then Invoke(New Action(Of stMessageAll)(AddressOf ShowHoMsg1), stMsg) : Exit Sub
        MsgBox(stMsg.Msg.Replace(vbNullChar, "").Trim, MsgBoxStyle.Information, "Message from Head Office")
    End Sub

    Private Sub mnuLimit_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLimit_New.Click
        g_ofrmLimit = New frmLimitStation
        g_ofrmLimit.Title = "New Limit Request"
        OpenChild(g_ofrmLimit, mnuLimit_New)
    End Sub

    Private Sub mnuViewAllLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuViewAllLimit.Click
        g_ofrmViewAllLimit = New frmViewAllLimit
        g_ofrmViewAllLimit.Title = "View All Limit"
        OpenChild(g_ofrmViewAllLimit, mnuViewAllLimit)
    End Sub

    Private Sub mnuRequestAndApprove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRequestAndApprove.Click
        g_ofrmReqApproveByHo = New frmReqApproveByHo
        g_ofrmReqApproveByHo.Title = "Request And Approve By HO"
        OpenChild(g_ofrmReqApproveByHo, mnuRequestAndApprove)
    End Sub

    ''' <summary>The menu item stays off while its window is open; the window's FormClosing turns it on.</summary>
    Private Sub OpenChild(ByVal frm As Form, ByVal mnu As ToolStripMenuItem)
        frm.MdiParent = Me
        frm.Show()
        mnu.Enabled = False
    End Sub
End Class
