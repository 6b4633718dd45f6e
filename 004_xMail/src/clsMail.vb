' Builds one mail message with System.Net.Mail and sends it over SMTP. The host is fixed when the
' object is constructed. CreateNew stores the recipients, subject, body and attachments; the
' longer constructor calls it, and it can be called again to reuse the object. SendMail reads
' those stored fields and splits each semicolon list into addresses or file paths. It reports
' failure by a message box and a False result instead of throwing.
Imports System.Net.Mail
Imports ClassLibrary

Public Class clsMail
#Region "Variables"
    Private m_sSMTPHost As String
    Private m_sFrom As String
    Private m_sTo As String
    Private m_sCC As String
    Private m_sBCC As String
    Private m_sSubject As String
    Private m_sBody As String
    Private m_sAttachment As String
#End Region ' Variables

#Region "Property"

    Public ReadOnly Property SMTPHost As String
        Get
            Return m_sSMTPHost
        End Get
    End Property

    Public ReadOnly Property MailTo As String
        Get
            Return m_sTo
        End Get
    End Property

    Public ReadOnly Property Subject As String
        Get
            Return m_sSubject
        End Get
    End Property

    Public ReadOnly Property Message As String
        Get
            Return m_sBody
        End Get
    End Property

    Public ReadOnly Property Attachment As String
        Get
            Return m_sAttachment
        End Get
    End Property

    Public Property From As String
        Get
            Return m_sFrom
        End Get
        Set(ByVal value As String)
            m_sFrom = value
        End Set
    End Property
#End Region ' Property

#Region "Constructor"
    ''' <summary>
    ''' Only the host is set here. CreateNew must run before SendMail, or splitting the unset
    ''' recipient fields fails and SendMail returns False.
    ''' </summary>
    Public Sub New(ByVal sSMTPHost As String)
        m_sSMTPHost = sSMTPHost.Trim()
    End Sub

    Public Sub New(ByVal sSMTPHost As String, ByVal sFrom As String, ByVal sTo As String, _
                   ByVal sSubject As String, ByVal sBody As String, Optional ByVal sCC As String = "", _
                   Optional ByVal sBCC As String = "", Optional ByVal sAttachment As String = "")
        ' Trim throws on a Nothing argument; that exception goes to ErrorLog and leaves every
        ' later field unset.
        Try
            m_sSMTPHost = sSMTPHost.Trim()
            m_sFrom = sFrom.Trim()

            CreateNew(sTo, sSubject, sBody, sCC, sBCC, sAttachment)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region "function"

    Public Sub CreateNew(ByVal sTo As String, ByVal sSubject As String, ByVal sBody As String, _
                         Optional ByVal sCC As String = "", Optional ByVal sBCC As String = "", _
                         Optional ByVal sAttachment As String = "")
        Try
            ' VB string comparison treats Nothing as equal to String.Empty, so a From that was
            ' never set is also replaced by the fixed sender.
            If m_sFrom = String.Empty Then
                m_sFrom = "info@sender.example"
            End If


            m_sTo = sTo.Trim()
            m_sSubject = sSubject.Trim()
            m_sBody = sBody.Trim()
            ' Trim has already removed any trailing CR or LF, so this test always passes and one
            ' CR LF pair is appended; "Hi" becomes "Hi" followed by CR LF.
            If Not m_sBody.EndsWith("" & vbCr & vbLf & "") Then
                m_sBody += "" & vbCr & vbLf & ""
            End If
            m_sCC = sCC.Trim()
            m_sBCC = sBCC.Trim()
            ' Only the attachment list is stored untrimmed; SendMail trims each path after
            ' splitting.
            m_sAttachment = sAttachment
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True once the server took the message; on failure the reason is shown and False returned.
    ''' </summary>
    Public Function SendMail() As Boolean
        Try
            Dim oMailMessage As New MailMessage()
            With oMailMessage
                .From = New MailAddress(m_sFrom)
                ' Splitting "a; b;" gives "a", " b" and "". The empty part is skipped and the
                ' others are trimmed before Add, which throws FormatException on a malformed
                ' address.
                Dim sTo As String() = m_sTo.Split(";"c)
                For Each MailTo As String In sTo
                    If MailTo <> "" Then
                        .[To].Add(MailTo.Trim())
                    End If
                Next
                Dim sCC As String() = m_sCC.Split(";"c)
                For Each CCTo As String In sCC
                    If CCTo <> "" Then
                        .CC.Add(CCTo.Trim())
                    End If
                Next
                Dim sBCC As String() = m_sBCC.Split(";"c)
                For Each BCC As String In sBCC
                    If BCC <> "" Then
                        .Bcc.Add(BCC.Trim())
                    End If
                Next
                .BodyEncoding = System.Text.Encoding.[Default]
                .Subject = m_sSubject
                .Body = m_sBody
                .Priority = MailPriority.High
                .IsBodyHtml = True
                ' No attachment (Nothing or "") sends the mail without one.
                If m_sAttachment <> "" Then
                    Dim sAttachments As String() = m_sAttachment.Split(";"c)
                    For Each ATT As String In sAttachments
                        If ATT <> "" Then
                            .Attachments.Add(New Attachment(ATT.Trim()))
                        End If
                    Next
                End If
            End With
            Dim oSMTPClient As New SmtpClient(m_sSMTPHost)
            ' Authenticates with the logged-on Windows user's credentials. Where there are none to
            ' give (Mono has no Windows logon), the mail goes to the server without them.
            Try
                oSMTPClient.UseDefaultCredentials = True
            Catch exCred As NotImplementedException
            End Try
            ' Finally disposes the message and the client whether or not Send throws. Disposing
            ' the message also closes the attachment files it opened, and any exception still
            ' reaches the outer Catch.
            Try
                oSMTPClient.Send(oMailMessage)
            Finally
                oMailMessage.Dispose()
                oSMTPClient.Dispose()
            End Try
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return False
    End Function
#End Region
End Class
