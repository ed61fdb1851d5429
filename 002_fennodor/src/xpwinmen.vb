Imports System.Text
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Turns a password into an 8-byte DES key and uses it to encrypt text to Base64 and back. Setting
''' mcBottom hashes the password with SHA-1 and keeps the first 8 bytes of the hash in mcForWin.
''' cExitFort and cMenExit both read that key, so mcBottom must be set before either is called.
''' </summary>
Public Class xpwinmen : Inherits ApplicationException
   Private mcWin As String
    Private Vector() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
    ''' <summary>
    ''' Refilled with the first 8 hash bytes each time mcBottom is set.
    ''' </summary>
    Private mcForWin(7) As Byte
    Private mcStep As New DESCryptoServiceProvider

    ''' <summary>
    ''' Hachage du mot de passe
    ''' </summary>
    ''' <remarks></remarks>
    Public Property mcBottom() As String
        Get
            Return mcWin
        End Get
        Set(ByVal value As String)
            ' Fixed 8-byte buffer: a shorter password leaves the remaining bytes zero, so "ab" is
            ' hashed as its two bytes followed by six zeros.
            Dim bValue(7) As Byte
            Dim encoding As ASCIIEncoding = New ASCIIEncoding
            Dim lmu As Integer = 0
            Try
                mcWin = value
                ' A password longer than 8 characters, or Nothing, makes this throw and surfaces
                ' as "Windows Error 1", after mcWin has already been replaced.
                encoding.GetBytes(value, lmu, value.Length, bValue, lmu)
            Catch ex As Exception
                Throw New ApplicationException("Windows Error 1")
            End Try
            Try
                Dim codeHash() As Byte
                Dim sha1 As New SHA1CryptoServiceProvider
                codeHash = sha1.ComputeHash(bValue)
                ' DES takes a 64-bit key, so only the first 8 of the 20 SHA-1 bytes are kept.
                For lmu = 0 To 7
                    mcForWin(lmu) = codeHash(lmu)
                Next
            Catch ex As Exception
                Throw New ApplicationException("Windows Error 2")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Crype le texte
    ''' </summary>
    ''' <param name="strSource"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function cExitFort(ByVal strSource As String) As String
        Dim memStream As New MemoryStream
        Dim cryptStream As CryptoStream
        Try
            Dim [cByte]() As Byte = Encoding.UTF8.GetBytes(strSource)
            cryptStream = New CryptoStream(memStream, mcStep.CreateEncryptor(mcForWin, Vector), CryptoStreamMode.Write)
            cryptStream.Write([cByte], 0, [cByte].Length)
            ' Writes the final padded block; without it the last partial block would be missing
            ' from memStream.
            cryptStream.FlushFinalBlock()
            Return Convert.ToBase64String(memStream.ToArray)
        Catch ex As Exception
            ' Any failure yields an empty string instead of an exception.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Décrypte le texte
    ''' </summary>
    ''' <param name="strSource"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function cMenExit(ByVal strSource As String) As String
        Dim memStream As New MemoryStream
        Dim cryptstream As CryptoStream
        Dim uE As System.Text.Encoding = System.Text.Encoding.UTF8
        Try
            ' Bad Base64, a different key or corrupt padding throws here or at FlushFinalBlock and
            ' ends in the empty string below.
            Dim [cByte]() As Byte = Convert.FromBase64String(strSource)
            cryptstream = New CryptoStream(memStream, mcStep.CreateDecryptor(mcForWin, Vector), CryptoStreamMode.Write)
            cryptstream.Write([cByte], 0, [cByte].Length)
            cryptstream.FlushFinalBlock()
            Return uE.GetString(memStream.ToArray)
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
