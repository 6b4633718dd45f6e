' Stand-in for the PKInfrastructure library (not to be had here): the file encryption that
' clsPersistValues uses for encrypted config files. AES-256 with a key and IV derived from the
' caller's pass phrase and salt (a built-in pair when the caller passes Nothing).
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class clsCrypt
    Private Const DEFAULT_PHRASE As String = "PKInfrastructure.clsCrypt"

    Private Shared Function MakeAlgorithm(ByVal sPhrase As String, ByVal sSalt As String) As SymmetricAlgorithm
        Dim salt As Byte() = Encoding.UTF8.GetBytes(If(sSalt, DEFAULT_PHRASE).PadRight(8, "#"c))
        Dim derive As New Rfc2898DeriveBytes(If(sPhrase, DEFAULT_PHRASE), salt, 1000)
        Dim aes As SymmetricAlgorithm = Aes.Create()
        aes.Key = derive.GetBytes(32)
        aes.IV = derive.GetBytes(16)
        Return aes
    End Function

    Public Sub EncryptBytes2File(ByVal sFile As String, ByVal bData As Byte(), ByVal sPhrase As String, ByVal sSalt As String)
        Using alg As SymmetricAlgorithm = MakeAlgorithm(sPhrase, sSalt)
            Using fs As New FileStream(sFile, FileMode.Create, FileAccess.Write)
                Using cs As New CryptoStream(fs, alg.CreateEncryptor(), CryptoStreamMode.Write)
                    cs.Write(bData, 0, bData.Length)
                End Using
            End Using
        End Using
    End Sub

    Public Function DecryptFile2Bytes(ByVal sFile As String, ByVal sPhrase As String, ByVal sSalt As String) As Byte()
        Using alg As SymmetricAlgorithm = MakeAlgorithm(sPhrase, sSalt)
            Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                Using cs As New CryptoStream(fs, alg.CreateDecryptor(), CryptoStreamMode.Read)
                    Using ms As New MemoryStream()
                        cs.CopyTo(ms)
                        Return ms.ToArray()
                    End Using
                End Using
            End Using
        End Using
    End Function
End Class
