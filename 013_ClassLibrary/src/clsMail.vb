Imports System.Net.Mail
Imports System.Net
Imports System.IO
Imports System.Net.Security

''' <summary>
''' Class to send a mail
''' </summary>
Public Class clsMail

#Region "Variables"
    Private m_sSMTPHost As String
    Private m_iPort As Integer
    Private m_bEnableSSL As Boolean

    ''' <summary>
    ''' When True, SendMail installs a certificate callback that accepts any server certificate.
    ''' </summary>
    Private m_bIgnoreCertErr As Boolean
    Private m_sFrom As String
    ''' <summary>
    ''' Sent with m_sFrom as the SMTP credential pair in SendMail.
    ''' </summary>
    Private m_sPWD As String
    Private m_sDisplayName As String
    ''' <summary>
    ''' m_sTo, m_sCC, m_sBCC and m_sAttachment hold semicolon-separated lists that SendMail splits.
    ''' </summary>
    Private m_sTo As String
    Private m_sCC As String
    Private m_sBCC As String
    Private m_sSubject As String
    Private m_sBody As String
    Private m_sAttachment As String
    Private m_bIsBodyHtml As Boolean
#End Region

#Region "Constructor & Properties"

    ''' <summary>
    ''' Constructor for Mail Class
    ''' </summary>
    ''' <param name="sSMTPHost"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal sSMTPHost As String)
        ' Only the host is set here, and the port stays 0. CreateNew must run before SendMail,
        ' because SendMail splits m_sTo, m_sCC, m_sBCC and m_sAttachment, which are Nothing until
        ' then.
        m_sSMTPHost = sSMTPHost.Trim
    End Sub

    ''' <summary>
    ''' Constructor for Mail Class
    ''' </summary>
    ''' <param name="sSMTPHost">SMTP Host name</param>
    ''' <param name="sFrom">From address</param>
    ''' <param name="sPwd">From password</param>
    ''' <param name="sTo">To address</param>
    ''' <param name="sSubject">Subject</param>
    ''' <param name="sBody">Body</param>
    ''' <param name="sCC">CC</param>
    ''' <param name="sBCC">BCC</param>
    ''' <param name="sAttachment">Attachments</param>
    ''' <param name="sDispName">Display name</param>
    ''' <param name="iPort">Port no</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal sSMTPHost As String, ByVal sFrom As String, _
                      ByVal sPwd As String, ByVal sTo As String, _
                      ByVal sSubject As String, ByVal sBody As String, _
                      Optional ByVal sCC As String = "", Optional ByVal sBCC As String = "", _
                      Optional ByVal sAttachment As String = "", Optional ByVal sDispName As String = "", _
                      Optional iPort As Integer = 25, Optional ByVal bEnableSSL As Boolean = False, _
                      Optional ByVal bIgnoreCertErr As Boolean = False)
        ' Sender, display name and password are stored before CreateNew, which reads them to fill
        ' in defaults. A null host or sender throws in Trim, is logged, and leaves the object only
        ' partly filled.
        Try
            Me.m_sSMTPHost = sSMTPHost.Trim
            Me.m_bEnableSSL = bEnableSSL
            Me.m_bIgnoreCertErr = bIgnoreCertErr
            m_sFrom = sFrom.Trim
            m_sDisplayName = sDispName
            m_sPWD = sPwd
            CreateNew(sTo, sSubject, sBody, sCC, sBCC, sAttachment, iPort)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' host info
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property SMTPHost() As String
        Get
            Return Me.m_sSMTPHost
        End Get
    End Property

    ''' <summary>
    ''' Property for Port no
    ''' </summary>
    ReadOnly Property Port() As Integer
        Get
            Return m_iPort
        End Get
    End Property

    ''' <summary>
    ''' Ssl Status
    ''' </summary>
    ReadOnly Property EnableSSL() As Boolean
        Get
            Return Me.m_bEnableSSL
        End Get
    End Property

    ''' <summary>
    ''' Reciepent list
    ''' </summary>
    ReadOnly Property MailTo() As String
        Get
            Return m_sTo
        End Get
    End Property

    ''' <summary>
    ''' Mail subject
    ''' </summary>
    ReadOnly Property Subject() As String
        Get
            Return m_sSubject
        End Get
    End Property

    ''' <summary>
    ''' Mail body
    ''' </summary>
    ReadOnly Property Message() As String
        Get
            Return m_sBody
        End Get
    End Property

    ''' <summary>
    ''' Mail Attachments
    ''' </summary>
    ReadOnly Property Attachment() As String
        Get
            Return m_sAttachment
        End Get
    End Property

    ''' <summary>
    ''' Mail address
    ''' </summary>
    Property From() As String
        Get
            Return Me.m_sFrom
        End Get
        Set(ByVal value As String)
            Me.m_sFrom = value
        End Set
    End Property

    ''' <summary>
    ''' Property for html
    ''' </summary>
    Property IsBodyHtml() As Boolean
        Get
            Return Me.m_bIsBodyHtml
        End Get
        Set(ByVal value As Boolean)
            Me.m_bIsBodyHtml = value
        End Set
    End Property
#End Region

#Region "Shared Members"
    Public Sub CreateNew(ByVal sTo As String, ByVal sSubject As String, _
                         ByVal sBody As String, Optional ByVal sCC As String = "", _
                         Optional ByVal sBCC As String = "", Optional ByVal sAttachment As String = "", _
                         Optional iPort As Integer = 25)
        Try
            ' In VB, Nothing = String.Empty is True, so an unset sender also gets the fallback
            ' address, which is used as the display name too.
            If m_sFrom = String.Empty Then m_sFrom = "info@mailsender.example" : m_sDisplayName = "info@mailsender.example"
            If m_sDisplayName = String.Empty Then m_sDisplayName = m_sFrom
            Me.m_sTo = sTo.Trim
            Me.m_sSubject = sSubject.Trim
            Me.m_sBody = sBody.Trim
            ' After trimming, the body always ends with exactly one CRLF. "Hi" followed by two
            ' CRLFs trims to "Hi" and becomes "Hi" plus one CRLF.
            If Not m_sBody.EndsWith(vbCrLf) Then m_sBody &= vbCrLf
            Me.m_sCC = sCC.Trim
            Me.m_sBCC = sBCC.Trim
            ' The attachment list is not trimmed as a whole; each path is trimmed when SendMail
            ' splits it.
            Me.m_sAttachment = sAttachment
            m_iPort = iPort
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Method that send mail
    ''' </summary>
    ''' <param name="sPath">Path to save mail if the sending failed due to problem with internet connection.</param>
    ''' <remarks></remarks>
    Public Sub SendMail(Optional ByVal sPath As String = "")
        ' Builds a MailMessage from the fields and sends it over SMTP. If a send fails with
        ' SmtpException and sPath is given, the failure is logged and the message is written to
        ' that pickup directory instead. Any other failure is logged and rethrown. Client and
        ' message are always disposed.
        Dim msg As MailMessage = Nothing
        Dim sClient As SmtpClient = Nothing
        Try
            msg = New MailMessage
            With msg
                .From = New MailAddress(m_sFrom, m_sDisplayName)
                ' Empty entries, such as the one after a trailing ";", are skipped, so "A; B;"
                ' adds two recipients. An entry of only spaces passes the check, trims to "", and
                ' makes Add throw.
                For Each us As String In m_sTo.Split(";"c)
                    If us <> "" Then .To.Add(us.Trim)
                Next
                For Each us As String In m_sCC.Split(";"c)
                    If us <> "" Then .CC.Add(us.Trim)
                Next
                For Each us As String In m_sBCC.Split(";"c)
                    If us <> "" Then .Bcc.Add(us.Trim)
                Next
                .BodyEncoding = System.Text.Encoding.Default
                .Subject = m_sSubject
                .Body = m_sBody
                ' Every message goes out with High priority.
                .Priority = MailPriority.High
                .IsBodyHtml = m_bIsBodyHtml
                For Each us As String In m_sAttachment.Split(";"c)
                    ' Each Attachment opens its file by path, so a missing file throws into the
                    ' outer Catch, where it is logged and rethrown.
                    If us <> "" Then .Attachments.Add(New Attachment(us.Trim))
                Next
            End With
            sClient = New SmtpClient(m_sSMTPHost, m_iPort)
            sClient.EnableSsl = m_bEnableSSL
            Dim smtpuser As New NetworkCredential(m_sFrom, m_sPWD)
            sClient.DeliveryMethod = SmtpDeliveryMethod.Network
            ' Setting UseDefaultCredentials to True loads the default credentials; the next line
            ' replaces them, so the sender and password pair is what gets sent. Swapping the two
            ' lines would discard it.
            sClient.UseDefaultCredentials = True
            sClient.Credentials = smtpuser
            ' ServicePointManager's callback is process-wide and is not reset here. Once set, it
            ' also applies to later TLS connections made anywhere in the process.
            If m_bIgnoreCertErr Then ServicePointManager.ServerCertificateValidationCallback = AddressOf IgnoreCertErr
            Try
                sClient.Send(msg)
            Catch exSend As SmtpException When sPath <> String.Empty
                ErrorLog(exSend)
                ' SpecifiedPickupDirectory writes the message as a file into sPath without
                ' contacting the server.
                sClient.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                sClient.PickupDirectoryLocation = sPath
                sClient.Send(msg)
            End Try
        Catch ex As Exception
            ErrorLog(ex)
            ' Throw rethrows the same exception with its stack, so the caller still sees the
            ' failure after it is logged.
            Throw
        Finally
            If sClient IsNot Nothing Then sClient.Dispose()
            ' Disposing the message also releases the attachment files opened above.
            If msg IsNot Nothing Then msg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Matches the certificate validation callback signature and returns True whatever sslerror
    ''' holds.
    ''' </summary>
    Private Function IgnoreCertErr(ByVal se As Object, ByVal cert As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslerror As SslPolicyErrors) As Boolean
        Return True
    End Function

#End Region

End Class
