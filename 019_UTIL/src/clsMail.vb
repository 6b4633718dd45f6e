' Builds and sends a single SMTP message through System.Net.Mail. The long constructor fixes the
' server, port, credentials, SSL and HTML settings, then calls CreateNew to fill in the
' recipients, subject, body and attachment. CreateNew can be called again to reuse those server
' settings for another message. SendMail builds a new SmtpClient and MailMessage from the stored
' fields on each call and disposes both afterwards. It reports success, or the exception text,
' through a FuncResponse instead of throwing.
Option Strict On
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Mail
Imports System.Net
Imports System.Net.Security
Imports System.Security
Imports ClassLibrary

Public Class clsMail
    Dim m_sSMTPHost As String

    Dim m_iPort As Integer
    Dim m_sFrom As String
    Dim m_sUserName As String
    Dim m_sPwd As String
    Dim m_sTo As String
    Dim m_sCC As String
    Dim m_sBCC As String
    Dim m_sSubject As String
    Dim m_sBody As String
    Dim m_sAttachment As String
    Dim m_sDisplayName As String
    Dim m_bDefaultAuth As Boolean
    Dim m_bisSSL As Boolean
    Dim m_bisBodyHTML As Boolean

    ReadOnly Property SMTPHost As String
        Get
            Return m_sSMTPHost
        End Get
    End Property

    ReadOnly Property MailTo As String
        Get
            Return m_sTo
        End Get
    End Property

    ReadOnly Property Subject As String
        Get
            Return m_sSubject
        End Get
    End Property

    ReadOnly Property Message As String
        Get
            Return m_sBody
        End Get
    End Property

    ReadOnly Property Attachment As String
        Get
            Return m_sAttachment
        End Get
    End Property

    Property From As String
        Get
            Return m_sFrom
        End Get
        Set(value As String)
            m_sFrom = value
        End Set
    End Property
    ''' <summary>
    ''' Stores only the host; every other setting stays at its default until CreateNew and From are
    ''' used.
    ''' </summary>
    Sub New(sSMTPHost As String)
        m_sSMTPHost = sSMTPHost.Trim
    End Sub
    ''' <summary>
    ''' Any exception here, such as Trim on a Nothing argument, is logged and swallowed, which
    ''' leaves the object only partly filled.
    ''' </summary>
    Sub New(sSMTPHost As String, iPort As Integer, sFrom As String, sUserName As String, sPwd As String, bDefaultAuth As Boolean, bisSSL As Boolean, sTo As String, sSubject As String, sBody As String, bisBodyHTML As Boolean, Optional sCC As String = "", Optional sBCC As String = "", Optional sAttachment As String = "")
        Try
            m_sSMTPHost = sSMTPHost.Trim
            m_iPort = iPort
            m_sFrom = sFrom.Trim
            m_sUserName = sUserName
            m_sPwd = sPwd
            m_bDefaultAuth = bDefaultAuth
            m_bisSSL = bisSSL
            m_bisBodyHTML = bisBodyHTML

            CreateNew(sTo, sSubject, sBody, sCC, sBCC, sAttachment)

        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Overloads Sub CreateNew(sTo As String, sSubject As String, sBody As String, Optional sCC As String = "", Optional sBCC As String = "", Optional sAttachment As String = "")
        Try
            ' In VB a Nothing string also equals String.Empty, so a sender that is either unset or
            ' blank is replaced by the fixed default.
            If m_sFrom = String.Empty Then
                m_sFrom = "info@mailer.example"
            End If
            m_sTo = sTo.Trim
            m_sSubject = sSubject.Trim
            m_sBody = sBody.Trim
            ' Trim has already removed any trailing CR and LF, so a CRLF is always appended. For
            ' example, "  Hi" & vbCrLf becomes "Hi" followed by one CRLF.
            If m_sBody.EndsWith(vbCrLf) = False Then m_sBody &= vbCrLf
            m_sCC = sCC.Trim
            m_sBCC = sBCC.Trim
            ' The attachment path is not trimmed, unlike the other fields. An empty string means
            ' SendMail adds no attachment.
            m_sAttachment = sAttachment
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Overloads Function SendMail() As mdlStructure.FuncResponse
        Dim resp As New mdlStructure.FuncResponse

        Try
            Dim strTo As String
            strTo = m_sTo
            Dim client As New SmtpClient()
            Dim mail As New MailMessage()
            Dim fname As String
            Try
            client.UseDefaultCredentials = m_bDefaultAuth
            ' Explicit credentials are attached only when the default Windows credentials are
            ' switched off.
            If m_bDefaultAuth = False Then
                client.Credentials = New NetworkCredential(m_sUserName, m_sPwd)
            End If
            client.Port = m_iPort
            client.EnableSsl = m_bisSSL
            'Set your host ID and Port number  
            client.Host = m_sSMTPHost

            mail = New MailMessage()
            mail.From = New MailAddress(m_sFrom, m_sDisplayName)
            ' MailAddressCollection.Add takes a comma-separated list, so To, CC and BCC can each
            ' hold several addresses in one string.
            mail.To.Add(strTo)
            mail.Subject = m_sSubject
            mail.IsBodyHtml = m_bisBodyHTML
            mail.Body = m_sBody
            If m_sCC <> String.Empty Then mail.CC.Add(m_sCC)
            If m_sBCC <> String.Empty Then mail.Bcc.Add(m_sBCC)
            ' The Attachment opens the file at this path; disposing the message in Finally
            ' releases it.
            If m_sAttachment <> String.Empty Then mail.Attachments.Add(New Attachment(m_sAttachment))
            fname = Now.ToString("yyyyMMddhhmmss")
            ' This callback is set on the process-wide ServicePointManager, so it applies to every
            ' later TLS connection in the process, not just this client.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptAllCertifications)
            client.Send(mail)

            ' bStatus becomes True only once Send has returned without throwing.
            resp.bStatus = True
            Finally
                ' Both objects are disposed even when Send throws; the outer Catch then logs the
                ' error and copies the full exception text into Msg.
                mail.Dispose()
                client.Dispose()
            End Try
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            resp.Msg = ex.ToString

        End Try

        Return resp
    End Function

    Public Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Returns True only when SslPolicyErrors is None, so it accepts exactly the certificates
        ' that pass normal chain and name checks.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function


End Class
