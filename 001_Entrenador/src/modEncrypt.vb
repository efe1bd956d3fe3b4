Imports System
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Module ModEncrypt
    ''' <summary>
    ''' Encrypts SourceText as UTF-8 with DES and returns Base64. Only the first 8 characters of
    ''' MyKey matter, and DecryptText must receive that same key prefix.
    ''' </summary>
    Public Function EncryptText(ByVal SourceText As String, ByVal MyKey As String) As String

        Dim ByteArray() As Byte
        Dim szEncryptedText As String = ""

        ' Uso un vector de inicialización para incrementar la seguridad
        Dim MyIV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            ' Despite its name, IV holds the key bytes. DES needs exactly 8, so a key shorter than
            ' 8 characters, or one with characters taking more than one UTF-8 byte, fails when the
            ' encryptor is created. MyIV is the fixed IV, which must match the one in DecryptText.
            Dim IV() As Byte = ASCIIEncoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(MyKey, 8))
            ByteArray = _
                 System.Text.Encoding.UTF8.GetBytes(SourceText)

            Dim Des As New  _
              System.Security.Cryptography.DESCryptoServiceProvider()

            ' Creo un objeto CryptoStream
            Dim objMemoryStream As New MemoryStream()
            Dim objCryptoStream As New CryptoStream( _
               objMemoryStream, _
               Des.CreateEncryptor(IV, MyIV), _
               CryptoStreamMode.Write)

            ' Escribo los datos en el elemento de cifrado para cifrarlos
            objCryptoStream.Write(ByteArray, 0, ByteArray.Length)
            ' FlushFinalBlock writes the last padded block. Without it, the final bytes would be
            ' missing from the Base64 output.
            objCryptoStream.FlushFinalBlock()

            ' Obtengo el resultado
            szEncryptedText = _
               Convert.ToBase64String(objMemoryStream.ToArray())

        Catch ex As Exception
            Throw New Exception
        End Try

        Return szEncryptedText

    End Function

    ''' <summary>
    ''' Reverses EncryptText. It decodes the Base64, decrypts with DES using the first 8 characters
    ''' of MyKey and the same fixed IV, and returns the bytes as UTF-8 text.
    ''' </summary>
    Public Function DecryptText(ByVal Chippedtexta As String, ByVal MyKey As String) As String

        Dim ByteArray(Chippedtexta.Length) As Byte
        Dim objMemoryStream As MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim szDecryptedText As String
        Dim MyIV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try

            Dim IV() As Byte = ASCIIEncoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(MyKey, 8))

            Dim Des As New  _
              System.Security.Cryptography.DESCryptoServiceProvider()

            ' Input that is not valid Base64 throws here. A wrong key usually fails at
            ' FlushFinalBlock when the padding is checked.
            ByteArray = _
                     Convert.FromBase64String(Chippedtexta)

            objMemoryStream = New MemoryStream()
            objCryptoStream = New CryptoStream( _
               objMemoryStream, _
               Des.CreateDecryptor(IV, MyIV), _
               CryptoStreamMode.Write)

            objCryptoStream.Write(ByteArray, 0, ByteArray.Length)
            objCryptoStream.FlushFinalBlock()

            Dim objEncoding As Encoding = Encoding.UTF8
            szDecryptedText = _
               objEncoding.GetString(objMemoryStream.ToArray())

            Return szDecryptedText

        Catch ex As Exception
            ' Every failure is rethrown as a plain Exception, and the original message is not
            ' kept.
            Throw New Exception
        End Try
    End Function

End Module
