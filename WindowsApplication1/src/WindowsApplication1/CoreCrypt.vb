' Encrypts a string with AES into Base64 text and turns it back, with both functions deriving the
' IV and key from one password in the same way. Any exception is returned as text starting with
' ERR_ followed by its message, not thrown.
Imports System.Security.Cryptography
Imports System.Text

Namespace WindowsApplication1
Module CoreCrypt

    Sub MainCrypt()
        'Шифрование строки...
        'Обратите внимание, пароль должен быть 24-х символьный!
        Dim sEncrString As String = EncryptString("PLACEHOLDER_KEY_24_CHARS", "Кодируем строку")

        'sНormalString - НОРМАЛЬНАЯ строка
        Dim sNormalString As String = DecryptBytes("", sEncrString)

    End Sub

#Region "Функции шифрования"
#Region "AES"

    Public Function EncryptString(ByVal Password As String, ByVal inString As String) As String

        Dim bytIn As Byte()
        Dim bytOut As Byte()

        Try

            Dim objAES As New System.Security.Cryptography.AesCryptoServiceProvider()

            ' Eight characters in UTF-16 make the 16-byte IV, and characters 9 to 24 make a
            ' 32-byte key. A shorter password gives a wrong size, which throws and returns ERR_.
            objAES.IV = Encoding.Unicode.GetBytes(Mid(Password, 1, 8))
            objAES.Key = Encoding.Unicode.GetBytes(Mid(Password, 9, 16))

            ' The UTF-16 encoding here must match the decoding in DecryptBytes.
            bytIn = Encoding.Unicode.GetBytes(inString)

            Dim objICrypt As System.Security.Cryptography.ICryptoTransform
            objICrypt = objAES.CreateEncryptor()

            bytOut = objICrypt.TransformFinalBlock(bytIn, 0, bytIn.Length)

            EncryptString = Convert.ToBase64String(bytOut)

        Catch ex As Exception
            EncryptString = "ERR_" & ex.Message
        End Try

    End Function

    Public Function DecryptBytes(ByVal Password As String, ByVal inString As String) As String

        Dim bytIn As Byte()
        Dim bytOut As Byte()

        Try

            Dim objAES As New System.Security.Cryptography.AesCryptoServiceProvider()

            objAES.IV = Encoding.Unicode.GetBytes(Mid(Password, 1, 8))
            objAES.Key = Encoding.Unicode.GetBytes(Mid(Password, 9, 16))

            ' Input that is not valid Base64 throws and returns ERR_.
            bytIn = Convert.FromBase64String(inString)

            Dim objICrypt As System.Security.Cryptography.ICryptoTransform
            objICrypt = objAES.CreateDecryptor()

            bytOut = objICrypt.TransformFinalBlock(bytIn, 0, bytIn.Length)
            ' Decoding as UTF-16 restores the original text.
            DecryptBytes = Encoding.Unicode.GetString(bytOut)
        Catch ex As Exception
            DecryptBytes = "ERR_" & ex.Message
        End Try

    End Function

#End Region
#End Region

End Module
End Namespace
