Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.Encryption

    ''' <summary>
    ''' Rijndael encryption of short strings (the connection string Login hands over, the password
    ''' kept in settings.xml), keyed from SharedParms.decryptHash, and plain Base64 for the email and
    ''' password columns of employee_master.
    ''' </summary>
    Public Class RijSimple

        ''' <summary>
        ''' The salt is the same for every instance. Together with decryptHash it makes every
        ''' instance derive the same key and IV, which Decrypt needs to read what Encrypt wrote in
        ''' another run.
        ''' </summary>
        Private ReadOnly salt As Byte() = Encoding.UTF8.GetBytes("Obritix.RijSimple")

        Public Function Encrypt(ByVal plainText As String) As String
            ' Each call builds a new cipher through CreateCipher, so calls share no cipher state.
            Using rij As RijndaelManaged = CreateCipher()
                Using ms As New MemoryStream
                    Using cs As New CryptoStream(ms, rij.CreateEncryptor(), CryptoStreamMode.Write)
                        Dim data As Byte() = Encoding.UTF8.GetBytes(plainText)
                        cs.Write(data, 0, data.Length)
                    End Using
                    ' ms is read only after the CryptoStream has been disposed. Disposing it
                    ' writes the final padded block, which would otherwise be missing.
                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End Using
        End Function

        Public Function Decrypt(ByVal cipherText As String) As String
            Using rij As RijndaelManaged = CreateCipher()
                ' The input must be Base64 text produced by Encrypt with the same decryptHash.
                ' Anything else throws.
                Dim data As Byte() = Convert.FromBase64String(cipherText)
                Using ms As New MemoryStream(data)
                    Using cs As New CryptoStream(ms, rij.CreateDecryptor(), CryptoStreamMode.Read)
                        Using sr As New StreamReader(cs, Encoding.UTF8)
                            Return sr.ReadToEnd()
                        End Using
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>
        ''' This is plain UTF-8 Base64 encoding with no key. DecodeFromBase64 reverses it exactly.
        ''' </summary>
        Public Shared Function EncodeToBase64(ByVal text As String) As String
            Return Convert.ToBase64String(Encoding.UTF8.GetBytes(text))
        End Function

        Public Shared Function DecodeFromBase64(ByVal text As String) As String
            Return Encoding.UTF8.GetString(Convert.FromBase64String(text))
        End Function

        Private Function CreateCipher() As RijndaelManaged
            Dim rij As New RijndaelManaged
            ' Both values come from one derivation stream with 1000 iterations. The key is its
            ' first 32 bytes and the IV the next 16, so both are the same on every call.
            Using kdf As New Rfc2898DeriveBytes(SharedServices.SharedParms.decryptHash, salt, 1000)
                rij.Key = kdf.GetBytes(32)
                rij.IV = kdf.GetBytes(16)
            End Using
            Return rij
        End Function

    End Class

End Namespace
