Public Class SecurityTests

    <Fact>
    Public Sub DecryptGivesBackExactlyTheEncryptedBytes()
        Dim oSec As New clsSecurity
        Dim aData As Byte() = System.Text.Encoding.ASCII.GetBytes("127.0.0.1")
        Assert.Equal(aData, oSec.Decrypt(oSec.Encrypt(aData)))
    End Sub

End Class
