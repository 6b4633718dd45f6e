''' <summary>
''' Hosts the WebPage browser control in a form with a toolbar and an address box. The constructor
''' hands a FormSettings object this form, its name and the global g_sUsrNm, so that value must be
''' set before the form is created. One Click handler serves all four toolbar buttons and picks
''' back, forward, stop or refresh by comparing the sender. When a page finishes loading, back and
''' forward are enabled according to the control's history. While navigating, the address box shows
''' the target URL and the caption shows the title of the page being left. On resize, the address
''' box is kept 248 pixels narrower than the form's outer width, so a 1000-pixel form gives 752.
''' Each handler logs exceptions through ErrorLog instead of letting them propagate.
''' </summary>
Public Class frmBrowser

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim oFrmSettings As New FormSettings.clsFormSettings
        With oFrmSettings
            .ParentForm = Me
            .FormName = Me.Name
            .UserId = g_sUsrNm
        End With

    End Sub

    Private Sub frmBrowser_ClientSizeChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles Me.ClientSizeChanged
        Try
            tstAddress.Width = Width - 248
        Catch Ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(Ex)
        End Try
    End Sub

    Private Sub tsb_Click(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles _
                          tsbStop.Click, _
                          tsbRefresh.Click, _
                          tsbFwd.Click, _
                          tsbBack.Click
        Try

            If sender.Equals(tsbBack) Then
                WebPage.GoBack()
            ElseIf sender.Equals(tsbFwd) Then
                WebPage.GoForward()
            ElseIf sender.Equals(tsbStop) Then
                WebPage.Stop()
            ElseIf sender.Equals(tsbRefresh) Then
                WebPage.Refresh()
            End If
        Catch Ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(Ex)
        End Try
    End Sub

    Private Sub WebPage_DocumentCompleted(ByVal sender As System.Object, _
                                          ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) _
                                          Handles WebPage.DocumentCompleted

        Try
            tsbBack.Enabled = WebPage.CanGoBack
            tsbFwd.Enabled = WebPage.CanGoForward
        Catch Ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(Ex)
        End Try
    End Sub

    Private Sub WebPage_Navigating(ByVal sender As System.Object, _
                                   ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) _
                                   Handles WebPage.Navigating

        Try
            tstAddress.Text = e.Url.ToString
            Me.Text = WebPage.DocumentTitle
        Catch Ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(Ex)
        End Try
    End Sub

End Class
