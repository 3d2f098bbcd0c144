Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Symmetric encryption and decryption using TripleDES base class.
''' </summary>
''' <remarks>Use the same plain text password to encrypt and decrypt.</remarks>
Public Class EncryptDecrypt
#Region " Methods "
    ''' <summary>
    ''' [INTERNAL] Create a new instance of a TripleDES object with MD5 hashed password
    ''' </summary>
    ''' <param name="key">The <c>String</c> used to encrypt/decrypt.</param>
    ''' <returns>An initialized <c>TripleDES</c> object.</returns>
    Private Function CreateDES(ByVal key As String) As TripleDES
        Dim md5 As MD5 = New MD5CryptoServiceProvider
        Dim des As TripleDES

        des = New TripleDESCryptoServiceProvider
        des.Key = md5.ComputeHash((New UnicodeEncoding).GetBytes(key))
        des.IV = New Byte(((des.BlockSize / 8) - 1)) {}

        Return des
    End Function 'CreateDES

    ''' <summary>
    ''' Encrypt the supplied text string using the supplied password
    ''' </summary>
    ''' <param name="PlainText">The <c>String</c> to be encrypted.</param>
    ''' <param name="key">The password used to encrypt.</param>
    ''' <returns>The encrypted bytes.</returns>
    ''' <remarks>Calls [INTERNAL] <c>CreateDES</c></remarks>
    Public Function Encryption(ByVal PlainText As String, ByVal key As String) As Byte()
        Dim des As TripleDES = CreateDES(key)
        Dim ct As ICryptoTransform = des.CreateEncryptor
        Dim input() As Byte = Encoding.Unicode.GetBytes(PlainText)

        Return ct.TransformFinalBlock(input, 0, input.Length)
    End Function 'Encrypt

    ''' <summary>
    ''' Decrypt the supplied string using the supplied key
    ''' </summary>
    ''' <param name="CypherText">The value to be decrypted.</param>
    ''' <param name="key">The password used to decrypt.</param>
    ''' <returns>The decrypted value in <c>String</c> format.</returns>
    Public Function Decryption(ByVal CypherText As String, ByVal key As String) As String
        Dim b() As Byte = Convert.FromBase64String(CypherText)
        Dim des As TripleDES = CreateDES(key)
        Dim ct As ICryptoTransform = des.CreateDecryptor
        Dim output() As Byte = ct.TransformFinalBlock(b, 0, b.Length)

        Return System.Text.Encoding.Unicode.GetString(output)
    End Function 'Decrypt
#End Region

End Class
