Imports Xunit

Public Class SendMailTests

    <Fact>
    Public Sub MailWithoutAttachmentThatTheServerDoesNotTakeIsNotReportedSent()
        ' Nothing listens for SMTP on this machine's loopback, so the send itself must fail.
        Dim oMail As New xMail.clsMail("127.0.0.1", "risk@sender.example", "desk@dealer.example", "EOD", "Positions attached", "", "", Nothing)
        Using dlg As New Dialogs
            Assert.False(oMail.SendMail())
            Assert.Single(dlg.Shown)
            Assert.DoesNotContain("Object reference", dlg.Shown(0))
        End Using
    End Sub

End Class
