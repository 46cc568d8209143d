Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Cifrado DES de textos (la contraseña de SQL Server que se guarda en CONFIGURACION.XML).
''' La clave y el vector de inicialización son los primeros 8 bytes de los textos que recibe.
''' </summary>
Public Module Module1

    Public Function EncriptaDES(ByVal texto As String, ByVal clave As String, ByVal iv As String) As String
        Using des As New DESCryptoServiceProvider With {.Key = Bytes8(clave), .IV = Bytes8(iv)}
            Dim datos As Byte() = Encoding.UTF8.GetBytes(texto)
            Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    Public Function DesencriptaDES(ByVal texto As String, ByVal clave As String, ByVal iv As String) As String
        Using des As New DESCryptoServiceProvider With {.Key = Bytes8(clave), .IV = Bytes8(iv)}
            Dim datos As Byte() = Convert.FromBase64String(texto)
            Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    Private Function Bytes8(ByVal texto As String) As Byte()
        Dim b(7) As Byte
        Dim fuente As Byte() = Encoding.UTF8.GetBytes(texto)
        Array.Copy(fuente, b, Math.Min(8, fuente.Length))
        Return b
    End Function

End Module
