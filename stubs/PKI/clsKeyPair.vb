' Stand-in for PKI.clsKeyPair of the PKI signing library (not to be had here): the private key that
' signs and the public key that authenticates.
Public Class clsKeyPair
    Public Property PrivateKey As clsKey
    Public Property PublicKey As clsKey
End Class
