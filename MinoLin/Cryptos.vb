Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Cryptos
    '  Set Values to some character of your choice
    Dim tdesKey() As Byte
    Dim tdesIV() As Byte

    Public Sub New()
        tdesKey = Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24BYTES!")
        tdesIV = Encoding.ASCII.GetBytes("IV_PLHDR")
    End Sub

    Public Sub New(ByVal strKey As String)
        tdesKey = Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24BYTES!")
        tdesIV = Encoding.ASCII.GetBytes(strKey)
    End Sub

    'encrption function, plaintext in and cipher text out
    Public Function Encrypt(ByVal plainText As String) As String
        Dim bytes() As Byte
        Dim cryptoMemStream As MemoryStream
        Dim encryptStream As CryptoStream
        Dim transform As ICryptoTransform

        Try
            Dim textEncoding As UTF8Encoding = New UTF8Encoding() ' Holds a UTF8 encoder
            bytes = textEncoding.GetBytes(plainText)

            transform = New TripleDESCryptoServiceProvider().CreateEncryptor(tdesKey, tdesIV)
            cryptoMemStream = New MemoryStream
            encryptStream = New CryptoStream(cryptoMemStream, transform, CryptoStreamMode.Write)
            encryptStream.Write(bytes, 0, bytes.Length)
            encryptStream.FlushFinalBlock()

            ' Read the memory stream and convert it back into byte array
            cryptoMemStream.Position = 0
            ReDim bytes(cryptoMemStream.Length - 1)
            cryptoMemStream.Read(bytes, 0, cryptoMemStream.Length)
            encryptStream.Close()

            ' Return Base 64 encoded string
            Return Convert.ToBase64String(bytes)
        Catch Exm As Exception
        End Try
        ' Error
        Return ""
    End Function

    'function to decrypt cipher text to plaintext
    Public Function Decrypt(ByVal base64Text As String) As String
        Dim bytes() As Byte
        Dim cryptoMemStream As MemoryStream
        Dim decryptStream As CryptoStream
        Dim transform As ICryptoTransform

        ' Convert from Base64 to binary
        bytes = Convert.FromBase64String(base64Text)
        Try
            Dim textEncoding As UTF8Encoding = New UTF8Encoding() ' Holds a UTF8 encoder
            transform = New TripleDESCryptoServiceProvider().CreateDecryptor(tdesKey, tdesIV)

            cryptoMemStream = New MemoryStream()
            decryptStream = New CryptoStream(cryptoMemStream, transform, CryptoStreamMode.Write)
            decryptStream.Write(bytes, 0, bytes.Length)
            decryptStream.FlushFinalBlock()
            cryptoMemStream.Position = 0

            ' Read the memory stream and convert it back into byte array
            ReDim bytes(cryptoMemStream.Length - 1)
            cryptoMemStream.Read(bytes, 0, cryptoMemStream.Length)
            decryptStream.Close()

            ' Return the result as a string
            Dim resultEncoding As New UTF8Encoding()
            Return resultEncoding.GetString(bytes)
        Catch Exm As Exception
        End Try
        ' Error
        Return ""
    End Function

    Function GenerateMD5(ByVal SourceText As String) As String
        ' Create an encoder
        Dim ue As New UnicodeEncoding
        Dim ByteSourceText() As Byte
        Dim ByteHash() As Byte
        Dim Base64 As String
        ' Convert the string into an array of bytes.
        ByteSourceText = ue.GetBytes(SourceText.Trim.ToLower)
        ' Create the hash value from the array of bytes.
        Dim md5Provider As New Security.Cryptography.MD5CryptoServiceProvider
        ByteHash = md5Provider.ComputeHash(ByteSourceText)
        Base64 = Convert.ToBase64String(ByteHash)
        ' And return it
        Return Base64
    End Function

    Function GenerateDailyPassword() As String
        Dim AvailableCode() As Byte
        Dim PassString As String = "ABCDEFGHJKLMNPQRSTUVWXYZ0123456789"
        Dim Base64 As String = Format(System.DateTime.Now, "yyMMdd00ddMMyy")
        Dim By As Byte

        ' Create an encoder
        Dim ue As New UnicodeEncoding
        Dim ByteSourceText() As Byte
        Dim ByteHash() As Byte
        ' Convert the string into an array of bytes.
        ByteSourceText = ue.GetBytes(Base64.Trim.ToLower)
        ' Create the hash value from the array of bytes.
        Dim md5Provider As New Security.Cryptography.MD5CryptoServiceProvider
        ByteHash = md5Provider.ComputeHash(ByteSourceText)

        Base64 = ""
        For intLoop As Integer = 0 To ByteHash.Length - 1
            By = Math.Abs(ByteHash(intLoop))
            While By > 34
                By -= 34
            End While
            If By <= 0 Then By = 1
            Base64 &= Mid(PassString, By, 1)
        Next intLoop
        Return Base64
    End Function

End Class
