Imports System.Globalization.CultureInfo
Imports System.Resources
Imports System.DirectoryServices
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System
Imports System.ComponentModel.Design

Public Class StringEncryptor

    Private ReadOnly ivBytes() As Byte

    Private ReadOnly passphrase As String

    Public Sub New()
        ' Initialize the initialization vector.
        Me.ivBytes = {&HF0, &H3, &H2D, &H1D, &H0, &H4C, &HAD, &H3B}
        passphrase = App.Crypto.CipherKeyLoader.DecodeString(20968)

    End Sub

    Public Function Decrypt(ByVal value As String) As String

        ' Declare a UnicodeEncoding object so we may use the GetBytes
        ' method to transform the passphrase into a Byte() usable
        ' for key creation.
        Dim unicode As New System.Text.UnicodeEncoding()

        ' Initialize our plaintext to a blank string.
        Dim result As String = ""

        ' Declare our Triple DES Service Provider.
        Dim tripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider()

        ' Declare our MD5 Service Provider to hash our passphrase.
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider

        ' A try is required because things such as incorrect padding will
        ' cause an exception when trying to decrypt.
        Try
            ' De-Base64 the incoming text so it can be processed as a byte array.
            Dim cipherBytes() As Byte = Convert.FromBase64String(value)

            ' The key gets converted from the passphrase via Unicode into
            ' a byte array. The byte array then gets hashed by MD5.
            tripleDes.Key = md5Provider.ComputeHash(unicode.GetBytes(passphrase))

            ' Set our Initialization Vector (IV) into the service provider.
            tripleDes.IV = Me.ivBytes

            ' Create a decryptor from our transform object.
            Dim decryptor As System.Security.Cryptography.ICryptoTransform = tripleDes.CreateDecryptor()

            ' Decrypt the data from our byte array and get it back as a string.
            result = unicode.GetString(decryptor.TransformFinalBlock(cipherBytes, 0, cipherBytes.Length))

        Catch ex As Exception

            ' Reset the decrypted string to an empty string.
            result = ""
        Finally
            ' Clear the triple DES object,
            tripleDes.Clear()
            ' Clear the MD5 object.
            md5Provider.Clear()
            tripleDes = Nothing
            md5Provider = Nothing
        End Try

        ' Return the decrypted value.
        Return result

    End Function

    Public Function Encrypt(ByVal value As String) As String

        ' Declare a UnicodeEncoding object so we may use the GetBytes
        ' method to transform the text into a Byte() usable
        ' for encryption.
        Dim unicode As New System.Text.UnicodeEncoding()

        ' Declare our Triple DES Service Provider.
        Dim tripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider

        ' Declare our MD5 Service Provider to hash our passphrase.
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider

        ' A try is required because things such as crypto exceptions
        ' will cause the program to fault.
        Try
            ' Initialize our ciphertext to a blank string.
            Dim result As String = ""

            ' Byte array to hold our plain data.
            Dim plainBytes() As Byte = unicode.GetBytes(value)

            ' The key gets converted from the passphrase via Unicode into
            ' a byte array. The byte array then gets hashed by MD5.
            tripleDes.Key = md5Provider.ComputeHash(System.Text.Encoding.Unicode.GetBytes(Me.passphrase))

            ' Set our Initialization Vector (IV) into the service provider.
            tripleDes.IV = Me.ivBytes

            ' Encrypt the data with our Service Provider.
            result = Convert.ToBase64String(tripleDes.CreateEncryptor().TransformFinalBlock(plainBytes, 0, plainBytes.Length))

            ' Return the value to the calling function.
            Return result

            ' A cryptographic exception may occur due to the conditions stated
            ' in MSDN for Triple DES encryption (most common faults).
        Catch crypEx As System.Security.Cryptography.CryptographicException

            ' Pass the exception on to the caller.
            Throw crypEx

            ' We may get a format exception.
        Catch formatEx As FormatException

            ' Pass the exception on to the caller.
            Throw formatEx

        Catch ex As Exception

            ' Return the general exception
            Throw ex

        Finally
            ' Clear the triple DES object, and MD5 object
            tripleDes.Clear()
            md5Provider.Clear()
            tripleDes = Nothing
            md5Provider = Nothing

        End Try

    End Function

End Class
