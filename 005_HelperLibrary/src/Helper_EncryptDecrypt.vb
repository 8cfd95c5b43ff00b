Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' AES-256 (CBC, PKCS7) with the key and IV below, over the UTF-8 text; the result is Base64, so
''' it travels safely in XML and SOAP. Ciphertext is 16 bytes for every whole 16 bytes of text,
''' plus 16, and Base64 takes 4 characters for every 3 bytes: text of up to 191 bytes gives at
''' most 256 characters. DecryptString of text that is not such a Base64 ciphertext throws.
''' </summary>
Public Class Helper_EncryptDecrypt
    Private Const KEY As String = "FGAfgDg/GF6Fx4OwRanENvCOr+od3hZvoFSooUVL64M="
    Private Const IV As String = "qcIrM3KRhEs8oOcihDGf6A=="

    Public Shared Function EncryptString(ByVal pstrText As String) As String
        Using objAes As Aes = Aes.Create(), objEncryptor As ICryptoTransform = objAes.CreateEncryptor(Convert.FromBase64String(KEY), Convert.FromBase64String(IV))
            Dim bytText As Byte() = Encoding.UTF8.GetBytes(pstrText)
            Return Convert.ToBase64String(objEncryptor.TransformFinalBlock(bytText, 0, bytText.Length))
        End Using
    End Function

    Public Shared Function DecryptString(ByVal pstrText As String) As String
        Using objAes As Aes = Aes.Create(), objDecryptor As ICryptoTransform = objAes.CreateDecryptor(Convert.FromBase64String(KEY), Convert.FromBase64String(IV))
            Dim bytText As Byte() = Convert.FromBase64String(pstrText)
            Return Encoding.UTF8.GetString(objDecryptor.TransformFinalBlock(bytText, 0, bytText.Length))
        End Using
    End Function

    ''' <summary>
    ''' Carries the sign-up transfer token (login|password|Transfer), which must be read back, so it
    ''' is the same AES-256 as EncryptString and DecryptString reads it.
    ''' </summary>
    Public Shared Function EncryptString256(ByVal pstrText As String) As String
        Return EncryptString(pstrText)
    End Function
End Class
