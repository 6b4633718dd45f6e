' Stand-in for PKI.clsCryptFunc of the PKI signing library (not to be had here).
' SignAndEncrypt signs the data with the pair's RSA private key (SHA-1) and encrypts signature and
' data with AES-256, keyed by a hash of the pair's public modulus. DecryptAndAuthenticate reverses
' that with the public key alone and throws unless the signature verifies, so only data signed by
' the holder of the matching private key is given back.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class clsCryptFunc

    Public Function SignAndEncrypt(ByVal oKeyPair As clsKeyPair, ByVal bData As Byte()) As Byte()
        Dim sig As Byte()
        Using rsa As New RSACryptoServiceProvider()
            rsa.FromXmlString(oKeyPair.PrivateKey.Key)
            If rsa.PublicOnly Then Throw New CryptographicException("The private key is needed to sign.")
            sig = rsa.SignData(bData, New SHA1CryptoServiceProvider())
        End Using
        Using aes As Aes = MakeAes(oKeyPair)
            aes.GenerateIV()
            Using ms As New MemoryStream()
                ms.Write(aes.IV, 0, aes.IV.Length)
                Using cs As New CryptoStream(ms, aes.CreateEncryptor(), CryptoStreamMode.Write)
                    cs.Write(BitConverter.GetBytes(sig.Length), 0, 4)
                    cs.Write(sig, 0, sig.Length)
                    cs.Write(bData, 0, bData.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Using
    End Function

    Public Function SignAndEncrypt(ByVal oKeyPair As clsKeyPair, ByVal sText As String) As String
        Return Convert.ToBase64String(SignAndEncrypt(oKeyPair, Encoding.UTF8.GetBytes(sText)))
    End Function

    Public Function DecryptAndAuthenticate(ByVal oKeyPair As clsKeyPair, ByVal bEnc As Byte()) As Byte()
        Dim plain As Byte()
        Using aes As Aes = MakeAes(oKeyPair)
            Dim iv(15) As Byte
            If bEnc Is Nothing OrElse bEnc.Length < 32 Then Throw New CryptographicException("The data is not signed data.")
            Array.Copy(bEnc, iv, 16)
            aes.IV = iv
            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, aes.CreateDecryptor(), CryptoStreamMode.Write)
                    cs.Write(bEnc, 16, bEnc.Length - 16)
                End Using
                plain = ms.ToArray()
            End Using
        End Using
        Dim iSigLen As Integer = BitConverter.ToInt32(plain, 0)
        If iSigLen <= 0 OrElse iSigLen > plain.Length - 4 Then Throw New CryptographicException("The data is not signed data.")
        Dim sig(iSigLen - 1) As Byte, bData(plain.Length - 5 - iSigLen) As Byte
        Array.Copy(plain, 4, sig, 0, iSigLen)
        Array.Copy(plain, 4 + iSigLen, bData, 0, bData.Length)
        Using rsa As New RSACryptoServiceProvider()
            rsa.FromXmlString(oKeyPair.PublicKey.Key)
            If Not rsa.VerifyData(bData, New SHA1CryptoServiceProvider(), sig) Then
                Throw New CryptographicException("The data could not be authenticated.")
            End If
        End Using
        Return bData
    End Function

    Public Function DecryptAndAuthenticate(ByVal oKeyPair As clsKeyPair, ByVal sEnc As String) As String
        Return Encoding.UTF8.GetString(DecryptAndAuthenticate(oKeyPair, Convert.FromBase64String(sEnc)))
    End Function

    ' The AES key is a SHA-256 hash of the public modulus, so both sides derive it from the public key.
    Private Function MakeAes(ByVal oKeyPair As clsKeyPair) As Aes
        Dim modulus As Byte()
        Using rsa As New RSACryptoServiceProvider()
            rsa.FromXmlString(oKeyPair.PublicKey.Key)
            modulus = rsa.ExportParameters(False).Modulus
        End Using
        Dim aes As Aes = Aes.Create()
        Using sha As New SHA256Managed()
            aes.Key = sha.ComputeHash(modulus)
        End Using
        Return aes
    End Function
End Class
