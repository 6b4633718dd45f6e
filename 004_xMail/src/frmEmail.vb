' A form that sends one mail from its sender, recipient, subject and body text boxes through
' clsMail when Send is clicked. The host and an optional attachment path come from callers through
' the two properties before Send is pressed. The host starts empty and is passed unchanged. Errors
' are logged and shown in a generic message box.
Imports ClassLibrary
Imports UTIL.mdlCommon
Public Class frmEmail

    Private m_HttpHost As String = ""

    Public Property HttpHost() As String
        Get
            Return m_HttpHost
        End Get
        Set(ByVal value As String)
            m_HttpHost = value
        End Set
    End Property

    Private m_Attachment As String
    Public Property Attachment() As String
        Get
            Return m_Attachment
        End Get
        Set(ByVal value As String)
            m_Attachment = value
            ' The full path is kept for sending, while the label only shows what getOnlyFileName
            ' returns for it with a backslash separator.
            lblAttachFile.Text = getOnlyFileName(value, "\")
        End Set
    End Property

    Private Sub frmEmail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            ' m_Attachment is passed as is, so it is Nothing when never set (the mail then goes
            ' without one).
            Dim objMail As New clsMail(m_HttpHost, XtbFrom.Text, XtbTo.Text, XtbSubject.Text, XtbBody.Text, "", "", m_Attachment)
            ' SendMail has already shown why a mail was not sent.
            If objMail.SendMail() Then MsgBox(" Mail sent successfully ")
        Catch ex As Exception
            ' Any exception from building or sending the mail ends up here. The details go to the
            ' log, and the user only sees the generic message.
            Call ErrorLog(ex)
            MsgBox(" Error in sending mail")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
