' Stand-in for PKI.clsKey of the PKI signing library (not to be had here): one RSA key in .NET XML
' form (<RSAKeyValue>…), as 019 mdlLicence and 027 clsxLicence set it.
Public Class clsKey
    Public Property Key As String
End Class
