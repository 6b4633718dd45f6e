''' <summary>
''' Sets the global user name before building the browser form, whose constructor reads it, then
''' shows that form as an MDI child and navigates to the link.
''' </summary>
Public Module mdlCommon

    Public g_sUsrNm As String

    Public Sub ShowWebPage(ByVal sUserName As String, ByVal oMDI As Form, ByVal sLink As String)
        Try
            g_sUsrNm = sUserName
            Dim oFrmWeb As New frmBrowser
            oFrmWeb.Show()

            oFrmWeb.MdiParent = oMDI
            oFrmWeb.WebPage.Navigate(sLink)
        Catch Ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(Ex)
        End Try
    End Sub
End Module
