Imports System
Imports System.Collections
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Class for encrypting and decrypting files
''' </summary>
''' <remarks></remarks>
Public Class clsSecurity

    'Placeholder: supply the application's 32-byte key and 16-byte IV.
    Private m_key() As Byte = New Byte(31) {}
    Private m_IV() As Byte = New Byte(15) {}

    Public Function GenRandPwd(Optional ByVal iLen As Integer = 8, Optional ByVal bComplex As Boolean = False) As String
        Dim sPwd As String = String.Empty
        Try
            Dim cList As ArrayList = New ArrayList
            With cList
                .Add("234567892345678923456789".ToCharArray)
                .Add("ABCDEFGHJKLMNPQRSTUVWXYZ".ToCharArray)
                If bComplex Then .Add("abcdefgijkmnopqrstuvwxyz".ToCharArray)
            End With
            Dim rng As New RNGCryptoServiceProvider()
            Dim iMaxPos As Integer = CType(cList(0), Char()).Length - 1
            iLen = System.Math.Min(System.Math.Max(iLen, 8), 12)
            Dim iEach As Integer = System.Math.Ceiling(iLen / cList.Count)
            Dim iPicked(cList.Count - 1) As Integer
            For i As Integer = 1 To iLen
                Dim iList As Integer
                'Pick a list again while the chosen one has already supplied its share of characters.
                Do
                    If bComplex Then
                        iList = SecureRnd(rng) * (cList.Count - 1)
                    ElseIf i < 5 Then  '//first four characters must be alphabet
                        iList = 1
                    Else
                        iList = 0
                    End If

                    iPicked(iList) += 1
                Loop Until iPicked(iList) <= iEach OrElse Not bComplex
                '//we want each element from cList 
                Dim iCharPos As Integer = SecureRnd(rng) * iMaxPos
                sPwd &= CType(cList(iList), Char())(iCharPos)
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sPwd
    End Function

    Private Function SecureRnd(ByVal rng As RandomNumberGenerator) As Double
        Dim bytes(3) As Byte
        rng.GetBytes(bytes)
        Return BitConverter.ToUInt32(bytes, 0) / 4294967296.0
    End Function

    ''' <summary>
    ''' This functions gets called from the DecryptFile and EncryptFile funcs.
    ''' </summary>
    ''' <param name="data"></param>
    ''' <param name="key"></param>
    ''' <param name="IV"></param>
    ''' <returns></returns>
    Public Function Encrypt(ByVal data() As Byte, ByVal key() As Byte, ByVal IV() As Byte) As Byte()

        'Will hold the Encrypted data that will be returned.
        Dim Encrypted() As Byte = New Byte() {}

        Try
            'Create an Instance of our Encryption Algorithm Class named RM
            Dim RM As Rijndael = New RijndaelManaged

            Dim sw As CryptoStream

            'Create and configure our ICryptoTransform function 
            Dim EncryptFunc As ICryptoTransform = RM.CreateEncryptor(key, IV)

            'We need a place to store the "Encrypted" data. Set that place to our MemoryStream
            Dim memStr As MemoryStream = New MemoryStream

            'CrytoStream.Write is where the Encryption actually occures.
            sw = New CryptoStream(memStr, EncryptFunc, CryptoStreamMode.Write)

            'We must always FlushFinalBlock so that our last bit of data gets flushed to our CryptoStream.
            sw.Write(data, 0, data.Length)
            sw.FlushFinalBlock()

            'We now set Encrypted to the MemoryStream.ToArray.
            Encrypted = memStr.ToArray

            'We clean house.
            memStr.Close()
            sw.Close()

        Catch ex As Exception
            ErrorLog(ex)
            Encrypted = Nothing
        End Try
        'Return the Encrypted data
        Return Encrypted

    End Function

    Public Function Encrypt(ByVal data() As Byte) As Byte()
        Return Encrypt(data, m_key, m_IV)
    End Function


    'This function gets called from the DecryptFile and DecryptBuffer funcs.
    Public Function Decrypt(ByVal data() As Byte, ByVal key() As Byte, ByVal IV() As Byte) As Byte()
        Try
            Dim Decrypted(data.Length - 1) As Byte

            Dim RM As Rijndael = New RijndaelManaged
            Dim sr As CryptoStream
            Dim DecryptFunc As ICryptoTransform = RM.CreateDecryptor(key, IV)
            Dim memStr As MemoryStream = New MemoryStream(data)

            sr = New CryptoStream(memStr, DecryptFunc, CryptoStreamMode.Read)
            Dim total As Integer = 0
            Dim n As Integer
            Do
                n = sr.Read(Decrypted, total, Decrypted.Length - total)
                total += n
            Loop While n > 0
            ReDim Preserve Decrypted(total - 1)

            memStr.Close()
            sr.Close()

            Return Decrypted
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    'This function simply calls the Decrypt func using m_key() and m_IV() as the key and init vector.
    Public Function Decrypt(ByVal data() As Byte) As Byte()
        Return Decrypt(data, m_key, m_IV)
    End Function

End Class
