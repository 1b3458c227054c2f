Imports System.Security.Cryptography
Imports System.Text

Namespace AESCipher

    ''' <summary>
    ''' AES (CBC, PKCS7) of UTF-8 text with the key and IV held here, written as Base64; the QR
    ''' data of procesa_numeros is sent this way.
    ''' </summary>
    Public Class crypto
        Friend Shared ReadOnly clave As Byte() = Encoding.UTF8.GetBytes("SistemaTiempos-QR-Envios-2024-AE")
        Friend Shared ReadOnly vector As Byte() = Encoding.UTF8.GetBytes("SistemaTiemposIV")

        Public Shared Function encryptar(texto As String) As String
            Using cifrado As Aes = Aes.Create(), cifrador As ICryptoTransform = cifrado.CreateEncryptor(clave, vector)
                Dim datos As Byte() = Encoding.UTF8.GetBytes(texto)
                Return Convert.ToBase64String(cifrador.TransformFinalBlock(datos, 0, datos.Length))
            End Using
        End Function
    End Class
End Namespace
