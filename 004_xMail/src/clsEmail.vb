' Copies a host value and an attachment value into a new frmEmail form and shows it. Any exception
' raised while doing so is passed to ErrorLog and never reaches the caller.
Imports ClassLibrary

Public Class clsEmail
    Private m_HttpHost As String
    Private m_Attachment As String
    Public Property HttpHost() As String
        Get
            Return m_HttpHost
        End Get
        Set(ByVal value As String)
            m_HttpHost = value
        End Set
    End Property
    Public Property Attachment() As String
        Get
            Return m_Attachment
        End Get
        Set(ByVal value As String)
            m_Attachment = value
        End Set
    End Property
    Public Sub SendEmail()
        Try
            ' Each call creates its own form, so repeated calls open several independent forms.
            Dim obj As New frmEmail
            With obj
                .HttpHost = m_HttpHost
                .Attachment = m_Attachment
                .Show()
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
End Class
